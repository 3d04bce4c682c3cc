' Collects URL, site name and key string triples in a list that is created on the first
' SetAffiliateInfo call, and returns the URL stored at a given position.
Option Strict On

Public Class clsAffiliateInfo

    Private mlstAffiliateInfo As List(Of typAffiliateInfo)

    Public Property AffiliateInfo() As List(Of typAffiliateInfo)
        Get
            Return mlstAffiliateInfo
        End Get
        Set(ByVal Value As List(Of typAffiliateInfo))
            mlstAffiliateInfo = Value
        End Set
    End Property

    Public Sub SetAffiliateInfo(ByVal pUrl As String, ByVal pSiteName As String, ByVal pKeyString As String)

        ' Because the list is created lazily, it stays Nothing until the first add unless
        ' AffiliateInfo is assigned.
        If IsNothing(mlstAffiliateInfo) Then
            mlstAffiliateInfo = New List(Of typAffiliateInfo)
        End If

        Dim AffInfo As New typAffiliateInfo
        AffInfo.URL = pUrl
        AffInfo.SiteName = pSiteName
        AffInfo.KeyString = pKeyString

        mlstAffiliateInfo.Add(AffInfo)
    End Sub


    Public Function GetSelectIndexURL(ByVal pIndex As Integer) As String
        Dim strUrl As String = Nothing
        ' With two entries, indexes 0 and 1 return their URLs, while -1 or 2 return Nothing; the
        ' list must exist first, otherwise reading Count throws.
        If 0 <= pIndex AndAlso pIndex < mlstAffiliateInfo.Count Then
            strUrl = mlstAffiliateInfo(pIndex).URL
        End If
        Return strUrl
    End Function




#Region "structure"
    Public Structure typAffiliateInfo
        Dim URL As String
        Dim SiteName As String
        Dim KeyString As String
    End Structure

#End Region

End Class
