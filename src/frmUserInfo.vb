''' <summary>
''' Edits one user's profile, site, address, bank-account and login details and saves them as XML at
''' g_UserInfoXmlPath through the shared g_clsUI object. On load the combo lists are filled first
''' and the data folder is ensured. Then either the saved file is read into g_clsUI and copied to
''' the controls, or default selections are set. On update the controls are copied back into
''' g_clsUI, the folder is ensured again, the XML is written and the form closes. Category combos
''' are stored by SelectedIndex, while birth date and prefecture name are stored as shown text.
''' </summary>
Public Class frmUserInfo

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' g_clsUI can still be Nothing when no file was read at load, and setWriteXmlData
            ' needs an instance to fill.
            If IsNothing(g_clsUI) Then g_clsUI = New clsUserInfo
            setWriteXmlData()
            If Not makeUserDir() Then
                MessageBox.Show("データフォルダの作成に失敗しました。" & vbCrLf & _
                                "アプリケーションを終了します")
                Application.Exit()
            End If
            ' Close runs only after a successful write; an exception here goes to the catch, so
            ' the form stays open for another try.
            Call clsXMLBase.OutputXMLFile(g_UserInfoXmlPath, g_clsUI, GetType(clsUserInfo), Nothing)
            Close()
        Catch ex As Exception
            MessageBox.Show("ユーザ情報の保存に失敗しました。")
        End Try

    End Sub

    Private Sub frmUserInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Lists must be filled before any SelectedIndex or Text is set below, or those
            ' assignments find no items to select.
            SetComboBoxItems()

            If Not makeUserDir() Then
                MessageBox.Show("データフォルダの作成に失敗しました。" & vbCrLf & _
                                "アプリケーションを終了します")
                Application.Exit()
            End If

            ' With no saved file there is nothing to restore, so the defaults from
            ' setInitComboIndex are used.
            If IO.File.Exists(g_UserInfoXmlPath) Then
                Call clsXMLBase.ReadXMLFile(g_UserInfoXmlPath, g_clsUI, GetType(clsUserInfo), Nothing)
                setReadXmlData()
            Else
                setInitComboIndex()
            End If

        Catch ex As Exception
            ' A saved file that cannot be read leaves the form on the defaults.
            MessageBox.Show("ユーザ情報の読込みに失敗しました。")
            setInitComboIndex()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the folder holding g_UserInfoXmlPath exists afterwards. An exception
    ''' reaches the empty catch and the function ends with Boolean's default, False.
    ''' </summary>
    Private Function makeUserDir() As Boolean

        Dim dirpath As String = IO.Path.GetDirectoryName(g_UserInfoXmlPath)

        Try
            If Not IO.Directory.Exists(dirpath) Then
                IO.Directory.CreateDirectory(dirpath)
            End If

            ' Checked again after creating, so a folder that still is not there gives False even
            ' if CreateDirectory did not throw.
            If Not IO.Directory.Exists(dirpath) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
        End Try

    End Function


    ''' <summary>
    ''' One try covers all the lists, so an exception in one setter skips every setter after it.
    ''' </summary>
    Private Sub SetComboBoxItems()
        Try
            setUserTypeComboItem()
            SetBirthYearComboItem()
            SetBirthMonthComboItem()
            SetBirthDayComboItem()
            setSexComboItem()
            setKouzaTypeComboItem()
            setPrefComboItem()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds 110 years, 1900 to 2009. Index 80 in setInitComboIndex therefore selects 1900 + 80 =
    ''' 1980.
    ''' </summary>
    Private Sub SetBirthYearComboItem()
        Dim i As Integer = 1900
        While i <= 2009
            Me.cmbBirth_Year.Items.Add(i)
            i += 1
        End While
    End Sub

    Private Sub SetBirthMonthComboItem()
        Dim i As Integer = 1
        While i <= 12
            Me.cmbBirth_Month.Items.Add(i)
            i += 1
        End While
    End Sub

    Private Sub SetBirthDayComboItem()
        Dim i As Integer = 1
        ' Every month gets days 1 to 31; nothing here checks the day against the chosen month.
        While i <= 31
            Me.cmbBirth_Day.Items.Add(i)
            i += 1
        End While
    End Sub

    Private Sub setUserTypeComboItem()
        Me.cmbUserType.Items.Add("個人")
        Me.cmbUserType.Items.Add("法人")
    End Sub

    Private Sub setSexComboItem()
        Me.cmbSex.Items.Add("男性")
        Me.cmbSex.Items.Add("女性")
    End Sub

    Private Sub setKouzaTypeComboItem()
        Me.cmbKouzaType.Items.Add("普通")
        Me.cmbKouzaType.Items.Add("当座")
    End Sub

    Private Sub setPrefComboItem()
        ' The order of PREF fixes the Pref_No saved for each name.
        For Each prefName As String In PREF
            Me.cmbPref.Items.Add(prefName)
        Next
    End Sub

    ''' <summary>
    ''' Needs the lists filled first. Year goes to index 80 (1980), and every other combo goes to
    ''' its first item.
    ''' </summary>
    Private Sub setInitComboIndex()
        With Me
            .cmbBirth_Year.SelectedIndex = 80
            .cmbBirth_Month.SelectedIndex = 0
            .cmbBirth_Day.SelectedIndex = 0

            .cmbKouzaType.SelectedIndex = 0
            .cmbSex.SelectedIndex = 0
            .cmbUserType.SelectedIndex = 0
            .cmbPref.SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Category combos are saved as 0-based indexes in the order their items were added, e.g. the
    ''' second user type gives 1. The empty catch means a failure partway leaves g_clsUI partly
    ''' updated, and the caller still writes it.
    ''' </summary>
    Private Sub setWriteXmlData()
        Try
            With g_clsUI
                .UserType = Me.cmbUserType.SelectedIndex

                .SiteName = Me.txtSiteName.Text
                .SiteKana = Me.txtSiteKana.Text
                .SiteURL = Me.txtSiteUrl.Text
                .SiteInfo = Me.txtSiteInfo.Text
                .PV = Me.numAccessNum.Value
                .CompanyName = Me.txtCompanyName.Text
                .CompanyKana = Me.txtCompanyKana.Text

                ' txtUserName2 holds the first name and txtUserName1 the last name; setReadXmlData
                ' maps them back the same way.
                .FirstName = Me.txtUserName2.Text
                .LastName = Me.txtUserName1.Text
                .FirstKana = Me.txtUserKana2.Text
                .LastKana = Me.txtUserKana1.Text
                .Mail = Me.txtMail.Text
                .Sex = Me.cmbSex.SelectedIndex

                ' Birth parts are saved as the shown text, e.g. "1980", not as indexes.
                .Birth_Year = Me.cmbBirth_Year.Text
                .Birth_Month = Me.cmbBirth_Month.Text
                .Birth_Day = Me.cmbBirth_Day.Text

                .Zip1 = Me.txtZip1.Text
                .Zip2 = Me.txtZip2.Text
                .Pref_Name = Me.cmbPref.Text
                ' The number is the 1-based position in PREF, e.g. the first entry gives 1.
                ' With nothing selected, SelectedIndex is -1 and this stores 0.
                .Pref_No = Me.cmbPref.SelectedIndex + 1
                .Address1 = Me.txtAddress1.Text
                .Address2 = Me.txtAddress2.Text
                .Address3 = Me.txtAddress3.Text

                .Tel1 = Me.txtTel1.Text
                .Tel2 = Me.txtTel2.Text
                .Tel3 = Me.txtTel3.Text

                .BankName = Me.txtBankName.Text
                .BranchKana = Me.txtBranchKana.Text
                .BranchName = Me.txtBranchName.Text
                .KouzaType = Me.cmbKouzaType.SelectedIndex
                .KouzaNo = Me.txtKouzaNo.Text
                .KouzaName = Me.txtKouzaName.Text
                .KouzaKana = Me.txtKouzaKana.Text

                .LoginID = Me.txtLoginID.Text
                .Password = Me.txtPassword.Text

            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverses setWriteXmlData. An index outside a combo's item range throws, and the empty catch
    ''' then leaves every later control unchanged.
    ''' </summary>
    Private Sub setReadXmlData()
        Try
            With g_clsUI
                Me.cmbUserType.SelectedIndex = .UserType

                Me.txtSiteName.Text = .SiteName
                Me.txtSiteKana.Text = .SiteKana
                Me.txtSiteUrl.Text = .SiteURL
                Me.txtSiteInfo.Text = .SiteInfo
                ' A stored PV outside the control's Minimum to Maximum range throws and stops the
                ' restore here.
                Me.numAccessNum.Value = .PV
                Me.txtCompanyName.Text = .CompanyName
                Me.txtCompanyKana.Text = .CompanyKana

                Me.txtUserName1.Text = .LastName
                Me.txtUserName2.Text = .FirstName
                Me.txtUserKana1.Text = .LastKana
                Me.txtUserKana2.Text = .FirstKana
                Me.txtMail.Text = .Mail

                Me.cmbSex.SelectedIndex = .Sex

                ' Setting Text selects the item whose text matches, so birth parts are restored by
                ' value rather than by index.
                Me.cmbBirth_Year.Text = .Birth_Year
                Me.cmbBirth_Month.Text = .Birth_Month
                Me.cmbBirth_Day.Text = .Birth_Day

                Me.txtZip1.Text = .Zip1
                Me.txtZip2.Text = .Zip2
                ' Only the name is restored; Pref_No is derived again from the selection on the
                ' next save.
                Me.cmbPref.Text = .Pref_Name

                Me.txtAddress1.Text = .Address1
                Me.txtAddress2.Text = .Address2
                Me.txtAddress3.Text = .Address3

                Me.txtTel1.Text = .Tel1
                Me.txtTel2.Text = .Tel2
                Me.txtTel3.Text = .Tel3

                Me.txtBankName.Text = .BankName
                Me.txtBranchName.Text = .BranchName
                Me.txtBranchKana.Text = .BranchKana
                Me.cmbKouzaType.SelectedIndex = .KouzaType
                Me.txtKouzaNo.Text = .KouzaNo
                Me.txtKouzaName.Text = .KouzaName
                Me.txtKouzaKana.Text = .KouzaKana

                Me.txtLoginID.Text = .LoginID
                Me.txtPassword.Text = .Password

            End With
        Catch ex As Exception

        End Try
    End Sub

End Class
