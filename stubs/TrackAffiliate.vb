' Stand-in for the store's affiliate tracker, a billing service that is not rebuilt here. No
' affiliate address is recorded, so regGetBuyURL answers Nothing and BuyClick and GoBuy use the
' program's own checkout address.
Public Class TrackAffiliate
    Public Function regGetBuyURL(ByVal company As String, ByVal product As String, ByVal id As String) As String
        Return Nothing
    End Function
End Class
