Namespace Cylaza.Mediware.CAS.Domain
    ' What one save of the screen sends: every line's new delivered total, and a history row for
    ' each line that received something now. The save works from the history rows alone: it adds
    ' each one's CurrentQty to the stored total.
    Public Class LLdressDeliveryTailorDto
        Public Property DressDeliveryList As List(Of LLdressDeliveryTailorInformation)
        Public Property DressDeliveryHistory As List(Of LLdressDeliveryTailorInformationHistory)
    End Class

    Public Class LLdressDeliveryTailorInformation
        Public Property SerialNo As Double
        Public Property ReferenceNo As Double
        Public Property Tailor As String
        Public Property Item As String
        Public Property IssuedQty As Double
        Public Property User As String
    End Class

    Public Class LLdressDeliveryTailorInformationHistory
        Public Property ListingNo As Double
        Public Property DocSerial As Double
        Public Property Tailor As String
        Public Property Item As String
        Public Property RequestedQty As Double
        Public Property IssuedQty As Double
        Public Property BalanceQty As Double
        Public Property CurrentQty As Double
        Public Property User As String
    End Class
End Namespace
