Imports System.IO

Module modGrobal
    ''' <summary>
    ''' Built from the roaming AppData folder plus a product-named subfolder, so each Windows user
    ''' has their own file.
    ''' </summary>
    Public g_UserInfoXmlPath As String = Path.Combine( _
        Path.Combine( _
            System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), _
            Application.ProductName), _
        "userinfo.xml")

    Public g_clsUI As clsUserInfo

    Public g_clsAI As clsAffiliateInfo

    Public g_AffiDefXmlPath As String = "http://www.affiliate-host.example/affiliate/AFData.xml"

    Public g_clsAD As clsAffiliateDefList
End Module
