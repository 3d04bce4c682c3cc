Imports System.IO

Module modGlobal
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

    ''' <summary>
    ''' Position 0 is 個人, as stored in clsUserInfo.UserType.
    ''' </summary>
    Public Enum eUserType
        PersonUser = 0
    End Enum

    ''' <summary>
    ''' The prefectures in the order of their JIS codes, so the position plus one is the code.
    ''' </summary>
    Public PREF() As String = { _
        "北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県", _
        "茨城県", "栃木県", "群馬県", "埼玉県", "千葉県", "東京都", "神奈川県", _
        "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県", "岐阜県", _
        "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県", _
        "奈良県", "和歌山県", "鳥取県", "島根県", "岡山県", "広島県", "山口県", _
        "徳島県", "香川県", "愛媛県", "高知県", "福岡県", "佐賀県", "長崎県", _
        "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県"}
End Module
