Imports System.IO
Imports System.Net
Imports SHDocVw

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job of the program, through its own forms, with its files in a temporary folder.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random folder under the
    ''' temp path.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' The program keeps its profile and definitions in module-level globals, so each test repoints
    ''' and clears them first. This is also why test parallelization is disabled for the assembly.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(mDir)
        ' The AFSupport subfolder is not created here. A test that writes a profile itself must
        ' create it first, as the edit test does.
        g_UserInfoXmlPath = Path.Combine(mDir, "AFSupport", "userinfo.xml")
        g_clsUI = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deletes the folder recursively, so the written pages, definitions and saved profile all
        ' go with it.
        Directory.Delete(mDir, True)
    End Sub

    Private Function WriteDefs(ByVal pDefs As clsAffiliateDefList) As String
        Dim defPath As String = Path.Combine(mDir, "AFData.xml")
        ' The returned path is used as g_AffiDefXmlPath, so the forms read the definitions from
        ' this local file instead of a host.
        clsXMLBase.OutputXMLFile(defPath, pDefs, GetType(clsAffiliateDefList), Nothing)
        Return defPath
    End Function

    ''' <summary>
    ''' Two sites, "A" and "B", on the pages named after them.
    ''' </summary>
    Private Function WriteTwoSites() As String
        Dim defs As New clsAffiliateDefList
        For Each name As String In {"A", "B"}
            With defs.CreateNewDef()
                .SiteName = name
                ' Each site's page holds one named input. Its key is the page's file name, which
                ' appears in the page path, so the definition matches the opened page.
                .SiteURL = Page(name & ".html", "<input name='x'>")
                .KeyString = name & ".html"
            End With
        Next
        Return WriteDefs(defs)
    End Function

    Private Function Page(ByVal pName As String, ByVal pHtml As String) As String
        Dim pagePath As String = Path.Combine(mDir, pName)
        ' The fragment is wrapped in a form. The browser stub only picks up named input, select
        ' and textarea elements.
        File.WriteAllText(pagePath, "<html><body><form>" & pHtml & "</form></body></html>")
        Return pagePath
    End Function

    Private Function Saved() As clsUserInfo
        Dim ui As clsUserInfo = Nothing
        ' ReadXMLFile fills ui by reference, so it stays Nothing if the file cannot be read.
        clsXMLBase.ReadXMLFile(g_UserInfoXmlPath, ui, GetType(clsUserInfo))
        Return ui
    End Function

    ''' <summary>
    ''' Port 0 makes the system pick an unused port. The listener is stopped at once, so the port is
    ''' free for the HttpListener, or for nothing at all in the failing-read test.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    <Fact>
    Public Sub StartListsTheSitesThatTheHostServes()
        ' The host serves the bytes of the same definitions file that WriteTwoSites wrote.
        Dim body As Byte() = File.ReadAllBytes(WriteTwoSites())
        Dim url As String = "http://127.0.0.1:" & FreePort() & "/"
        Using listener As New HttpListener
            listener.Prefixes.Add(url)
            listener.Start()
            ' Answers exactly one request with the file body, which is enough for the single read
            ' that frmMain makes when it is shown.
            listener.BeginGetContext(Sub(ar)
                                         Dim ctx As HttpListenerContext = listener.EndGetContext(ar)
                                         ctx.Response.OutputStream.Write(body, 0, body.Length)
                                         ctx.Response.Close()
                                     End Sub, Nothing)
            g_AffiDefXmlPath = url & "affiliate/AFData.xml"
            g_clsUI = New clsUserInfo
            Using f As New frmMain
                f.Show()
                ' Each site is listed as its two-digit position, counted from 01, then a colon and
                ' the site name. The first entry starts out selected.
                Assert.Equal({"01:A", "02:B"}, f.cmbAFData.Items.Cast(Of String)())
                Assert.Equal(0, f.cmbAFData.SelectedIndex)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AHostThatDoesNotAnswerFailsTheRead()
        Dim data As clsAffiliateDefList = Nothing
        ' Nothing listens on the freed port, so both the http and the https reads return False
        ' instead of throwing.
        Assert.False(clsXMLBase.ReadXMLFile("http://127.0.0.1:" & FreePort() & "/AFData.xml", data, GetType(clsAffiliateDefList)))
        Assert.False(clsXMLBase.ReadXMLFile("https://127.0.0.1:" & FreePort() & "/AFData.xml", data, GetType(clsAffiliateDefList)))
    End Sub

    <Fact>
    Public Sub FirstRegistrationStartsFromTheDefaultsAndSavesTheForm()
        Using f As New frmUserInfo
            f.Show()
            ' With no saved file, the form shows these defaults.
            Assert.Equal({"1980", "1", "1", "個人", "男性", "普通", "北海道"},
                         {f.cmbBirth_Year.Text, f.cmbBirth_Month.Text, f.cmbBirth_Day.Text, f.cmbUserType.Text,
                          f.cmbSex.Text, f.cmbKouzaType.Text, f.cmbPref.Text})
            ' User type position 1 is saved as UserType 1. Prefecture position 12 is saved as
            ' Pref_No 13 with the name 東京都, because the number is the position plus one.
            f.cmbUserType.SelectedIndex = 1
            f.cmbPref.SelectedIndex = 12
            f.txtUserName1.Text = "山田"
            f.txtPassword.Text = "pw1234"
            f.btnUpdate.PerformClick()
        End Using
        ' The password must not appear in plain text in the file, yet reading the file back yields
        ' it. So the write stores it in another form, and the read turns it back.
        Assert.DoesNotContain("pw1234", File.ReadAllText(g_UserInfoXmlPath))
        Dim ui As clsUserInfo = Saved()
        Assert.Equal("pw1234", ui.Password)
        Assert.Equal({1, 13, 1980, 1, 1}, {ui.UserType, ui.Pref_No, ui.Birth_Year, ui.Birth_Month, ui.Birth_Day})
        Assert.Equal({"東京都", "山田"}, {ui.Pref_Name, ui.LastName})
    End Sub

    <Fact>
    Public Sub EditShowsTheSavedProfileAndSavesTheChange()
        Directory.CreateDirectory(Path.GetDirectoryName(g_UserInfoXmlPath))
        ' UserType 1 is shown as 法人, and PV appears in the access-count box.
        clsXMLBase.OutputXMLFile(g_UserInfoXmlPath, New clsUserInfo With {.UserType = 1, .LastName = "山田", .Pref_Name = "沖縄県",
                                 .Pref_No = 47, .Birth_Year = 1975, .PV = 50}, GetType(clsUserInfo), Nothing)
        Using f As New frmUserInfo
            f.Show()
            Assert.Equal({"法人", "山田", "沖縄県", "1975", "50"},
                         {f.cmbUserType.Text, f.txtUserName1.Text, f.cmbPref.Text, f.cmbBirth_Year.Text, f.numAccessNum.Text})
            f.txtUserName1.Text = "田中"
            f.btnUpdate.PerformClick()
        End Using
        ' The prefecture, shown by name, keeps its code.
        Assert.Equal({"田中", "47"}, {Saved().LastName, CStr(Saved().Pref_No)})
    End Sub

    <Fact>
    Public Sub HPOpensTheChosenSiteInANewBrowserWindow()
        ' A plain file path works as the definitions location here as well as an http URL.
        g_AffiDefXmlPath = WriteTwoSites()
        g_clsUI = New clsUserInfo
        Using f As New frmMain
            f.Show()
            f.cmbAFData.SelectedIndex = 1
            f.btnDispHP.PerformClick()
        End Using
        ' A new ShellWindows enumerates every window that any Navigate has registered so far, so
        ' the test checks that B's page was among them.
        Assert.Contains(Path.Combine(mDir, "B.html"), New ShellWindows().Cast(Of InternetExplorer)().Select(Function(w) w.LocationURL))
    End Sub

    <Fact>
    Public Sub FillGivesTheOpenPageThePersonOrTheCompanyValues()
        ' The page has a text input, a select and a textarea, plus two radios named sex at
        ' positions 0 and 1.
        Dim url As String = Page("signup.html", "<input name='name'><select name='pref'></select><textarea name='info'></textarea>" &
                                 "<input type='radio' name='sex'><input type='radio' name='sex'>")
        Dim defs As New clsAffiliateDefList
        With defs.CreateNewDef()
            .SiteURL = url
            .KeyString = "signup"
            ' Each pair maps a page field name to a profile value. The person list applies while
            ' UserType is 0, the company list otherwise, and the common list in both cases.
            .SetPersonTextData("name", "FullName")
            .SetPersonRadioData("sex", "Sex")
            .SetCompanyTextData("name", "CompanyName")
            .SetCompanyRadioData("sex", "Zero")
            .SetCommonTextData("info", "SiteInfo")
            .SetCommonComboData("pref", "Pref_NoFix")
            ' A name in both the person and the common list, and a radio value that is no number.
            .SetPersonComboData("pref", "Pref_NoFix")
            ' The page has no element named country, so this entry must produce no output and no
            ' failure.
            .SetCommonRadioData("country", "JP")
        End With
        g_AffiDefXmlPath = WriteDefs(defs)
        ' FullName gives 山田太郎, Pref_No 7 is sent as 07, and Sex 1 checks the radio at position 1.
        g_clsUI = New clsUserInfo With {.LastName = "山田", .FirstName = "太郎", .CompanyName = "山田商事", .Sex = 1, .Pref_No = 7, .SiteInfo = "紹介"}
        Dim out As New StringWriter
        Dim stdout As TextWriter = Console.Out
        Using f As New frmMain
            f.Show()
            f.btnDispHP.PerformClick()
            Try
                ' Output is captured only around the two fills, so the line written when the page
                ' was opened is left out.
                Console.SetOut(out)
                f.btnSetUserInfo.PerformClick()
                ' Switching to UserType 1 makes the second fill use the company list: CompanyName
                ' for name, and Zero for sex.
                g_clsUI.UserType = 1
                f.btnSetUserInfo.PerformClick()
            Finally
                Console.SetOut(stdout)
            End Try
        End Using
        ' The last window with this page is the one this test opened, and its number prefixes
        ' every line that window writes.
        Dim hwnd As Integer = New ShellWindows().Cast(Of InternetExplorer)().Last(Function(w) w.LocationURL = url).HWND
        Dim prefix As String = "[IE " & hwnd & "] "
        ' In each fill, text values come first, then the select value, then the radio check. pref
        ' is set once, even though it appears in both the person and the common lists.
        Assert.Equal({"name(0) = 山田太郎", "info(0) = 紹介", "pref(0) value=07", "sex(1) checked=1",
                      "name(0) = 山田商事", "info(0) = 紹介", "pref(0) value=07", "sex(0) checked=1"},
                     out.ToString().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).
                         Where(Function(l) l.StartsWith(prefix)).Select(Function(l) l.Substring(prefix.Length)))
    End Sub

End Class
