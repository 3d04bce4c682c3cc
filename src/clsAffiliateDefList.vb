' Keeps an ordered list of affiliate site definitions and finds the one for a URL by checking each
' definition's KeyString against it. CreateNewDef adds an empty definition and hands it back for
' filling.
Option Strict On

Public Class clsAffiliateDefList

    Private mlstSiteInfo As New List(Of clsAffiliateDef)

    Public Sub SetAffiliateDef(ByVal pAffiliateDef As clsAffiliateDef)
        mlstSiteInfo.Add(pAffiliateDef)
    End Sub

    Public Function CreateNewDef() As clsAffiliateDef
        Dim DefInfo As New clsAffiliateDef
        SetAffiliateDef(DefInfo)
        Return mlstSiteInfo(mlstSiteInfo.Count - 1)
    End Function

    Public Function GetAffiliateDef(ByVal pUrl As String) As clsAffiliateDef
        For Each pDef As clsAffiliateDef In mlstSiteInfo

            ' Returns the first match in list order, so a definition registered earlier wins
            ' whenever both key strings occur in the URL; Nothing comes back when no key is found.
            If pUrl.IndexOf(pDef.KeyString) >= 0 Then
                Return pDef
            End If

        Next

        Return Nothing
    End Function

    Public Property SiteInfos() As List(Of clsAffiliateDef)
        Get
            Return Me.mlstSiteInfo
        End Get
        Set(ByVal value As List(Of clsAffiliateDef))
            Me.mlstSiteInfo = value
        End Set
    End Property

    Public Function GetSelectIndexURL(ByVal pIndex As Integer) As String

        Dim strUrl As String = Nothing

        ' With three definitions, index 3 gives Nothing instead of an exception.
        If mlstSiteInfo.Count > pIndex Then
            strUrl = mlstSiteInfo(pIndex).SiteURL
        End If

        Return strUrl
    End Function

End Class
