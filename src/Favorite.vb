Imports PrayerMachine.PMDBLib
Imports PrayerMachine.PrayerMachineLibrary
Public Class favorite
    Private pmkey As New PMConfig
    ''' <summary>
    ''' Read once when the object is built; a missing value gives 0 through CInt, and later reads
    ''' return this field rather than going back to the store.
    ''' </summary>
    Private c_SelMyFavs As Integer = CInt(pmkey.Favorite.GetValue("SelMyFavs"))

    Property SelMyFavs As Integer
        Get
            Return c_SelMyFavs
        End Get
        Set(ByVal value As Integer)
            c_SelMyFavs = value
            pmkey.Favorite.SetValue("SelMyFavs", c_SelMyFavs)
        End Set
    End Property
End Class
