-- Schema of the laundry database (SQLite). The start and test commands make App_Data/Laundry.db
-- from this file when it is missing.
CREATE TABLE IF NOT EXISTS Tailor (
    TailorCode TEXT PRIMARY KEY,
    TailorName TEXT NOT NULL
);

CREATE TABLE IF NOT EXISTS Item (
    ItemCode TEXT PRIMARY KEY,
    ItemName TEXT NOT NULL
);

-- One line of a document that sent dresses to a tailor. IssuedQty is what the tailor has
-- delivered back so far.
CREATE TABLE IF NOT EXISTS DressToTailor (
    Serial INTEGER PRIMARY KEY,
    SLno INTEGER NOT NULL,
    DocDate TEXT NOT NULL,
    TailorCode TEXT NOT NULL REFERENCES Tailor (TailorCode),
    ItemCode TEXT NOT NULL REFERENCES Item (ItemCode),
    RequiredQty INTEGER NOT NULL,
    TailoringRate REAL NOT NULL DEFAULT 0,
    IssuedQty INTEGER NOT NULL DEFAULT 0
);

-- One receipt from a tailor: IssuedQty is the total delivered before it, CurrentQty what came now.
CREATE TABLE IF NOT EXISTS DressDeliveryHistory (
    HistoryId INTEGER PRIMARY KEY,
    ListingNo INTEGER NOT NULL,
    DocSerial INTEGER NOT NULL,
    TailorCode TEXT NOT NULL,
    ItemCode TEXT NOT NULL,
    RequestedQty INTEGER NOT NULL,
    IssuedQty INTEGER NOT NULL,
    BalanceQty INTEGER NOT NULL,
    CurrentQty INTEGER NOT NULL,
    UserCode TEXT,
    DeliveredOn TEXT NOT NULL DEFAULT CURRENT_TIMESTAMP
);
