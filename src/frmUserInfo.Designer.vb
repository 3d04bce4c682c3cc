<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserInfo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserInfo))
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.tpgSiteInfo = New System.Windows.Forms.TabPage
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSiteKana = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtLoginID = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.numAccessNum = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSiteInfo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSiteUrl = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSiteName = New System.Windows.Forms.TextBox
        Me.tpgPerson = New System.Windows.Forms.TabPage
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtCompanyKana = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtTel3 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTel1 = New System.Windows.Forms.TextBox
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbPref = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtZip2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtZip1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbBirth_Day = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbBirth_Month = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbBirth_Year = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbSex = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtUserKana2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUserKana1 = New System.Windows.Forms.TextBox
        Me.txtUserName2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtUserName1 = New System.Windows.Forms.TextBox
        Me.tbpBank = New System.Windows.Forms.TabPage
        Me.txtKouzaKana = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtKouzaName = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtKouzaNo = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtBankName = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbKouzaType = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtBranchKana = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtBranchName = New System.Windows.Forms.TextBox
        Me.cmbUserType = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.tabMain.SuspendLayout()
        Me.tpgSiteInfo.SuspendLayout()
        CType(Me.numAccessNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgPerson.SuspendLayout()
        Me.tbpBank.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tpgSiteInfo)
        Me.tabMain.Controls.Add(Me.tpgPerson)
        Me.tabMain.Controls.Add(Me.tbpBank)
        Me.tabMain.Location = New System.Drawing.Point(13, 47)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(596, 378)
        Me.tabMain.TabIndex = 1
        '
        'tpgSiteInfo
        '
        Me.tpgSiteInfo.Controls.Add(Me.Label32)
        Me.tpgSiteInfo.Controls.Add(Me.txtSiteKana)
        Me.tpgSiteInfo.Controls.Add(Me.Label29)
        Me.tpgSiteInfo.Controls.Add(Me.txtLoginID)
        Me.tpgSiteInfo.Controls.Add(Me.Label28)
        Me.tpgSiteInfo.Controls.Add(Me.txtPassword)
        Me.tpgSiteInfo.Controls.Add(Me.Label5)
        Me.tpgSiteInfo.Controls.Add(Me.numAccessNum)
        Me.tpgSiteInfo.Controls.Add(Me.Label4)
        Me.tpgSiteInfo.Controls.Add(Me.txtSiteInfo)
        Me.tpgSiteInfo.Controls.Add(Me.Label3)
        Me.tpgSiteInfo.Controls.Add(Me.Label2)
        Me.tpgSiteInfo.Controls.Add(Me.txtSiteUrl)
        Me.tpgSiteInfo.Controls.Add(Me.Label1)
        Me.tpgSiteInfo.Controls.Add(Me.txtSiteName)
        Me.tpgSiteInfo.Location = New System.Drawing.Point(4, 22)
        Me.tpgSiteInfo.Name = "tpgSiteInfo"
        Me.tpgSiteInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgSiteInfo.Size = New System.Drawing.Size(588, 352)
        Me.tpgSiteInfo.TabIndex = 0
        Me.tpgSiteInfo.Text = "サイト情報"
        Me.tpgSiteInfo.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(14, 115)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(119, 13)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "サイト名（カナ）"
        '
        'txtSiteKana
        '
        Me.txtSiteKana.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtSiteKana.Location = New System.Drawing.Point(134, 111)
        Me.txtSiteKana.Name = "txtSiteKana"
        Me.txtSiteKana.Size = New System.Drawing.Size(438, 20)
        Me.txtSiteKana.TabIndex = 3
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(14, 37)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "ログインID"
        '
        'txtLoginID
        '
        Me.txtLoginID.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLoginID.Location = New System.Drawing.Point(134, 33)
        Me.txtLoginID.Name = "txtLoginID"
        Me.txtLoginID.Size = New System.Drawing.Size(200, 20)
        Me.txtLoginID.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(14, 63)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(119, 13)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "ログインPASSWORD"
        '
        'txtPassword
        '
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPassword.Location = New System.Drawing.Point(134, 59)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(213, 322)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "/日"
        '
        'numAccessNum
        '
        Me.numAccessNum.Location = New System.Drawing.Point(134, 318)
        Me.numAccessNum.Name = "numAccessNum"
        Me.numAccessNum.Size = New System.Drawing.Size(72, 20)
        Me.numAccessNum.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 322)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "アクセス数"
        '
        'txtSiteInfo
        '
        Me.txtSiteInfo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSiteInfo.Location = New System.Drawing.Point(134, 164)
        Me.txtSiteInfo.MaxLength = 200
        Me.txtSiteInfo.Multiline = True
        Me.txtSiteInfo.Name = "txtSiteInfo"
        Me.txtSiteInfo.Size = New System.Drawing.Size(438, 148)
        Me.txtSiteInfo.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "サイト紹介文"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "サイトURL"
        '
        'txtSiteUrl
        '
        Me.txtSiteUrl.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSiteUrl.Location = New System.Drawing.Point(134, 137)
        Me.txtSiteUrl.Name = "txtSiteUrl"
        Me.txtSiteUrl.Size = New System.Drawing.Size(438, 20)
        Me.txtSiteUrl.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "サイト名"
        '
        'txtSiteName
        '
        Me.txtSiteName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSiteName.Location = New System.Drawing.Point(134, 85)
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.Size = New System.Drawing.Size(438, 20)
        Me.txtSiteName.TabIndex = 2
        '
        'tpgPerson
        '
        Me.tpgPerson.Controls.Add(Me.txtAddress2)
        Me.tpgPerson.Controls.Add(Me.Label31)
        Me.tpgPerson.Controls.Add(Me.txtCompanyKana)
        Me.tpgPerson.Controls.Add(Me.Label30)
        Me.tpgPerson.Controls.Add(Me.txtCompanyName)
        Me.tpgPerson.Controls.Add(Me.Label22)
        Me.tpgPerson.Controls.Add(Me.txtMail)
        Me.tpgPerson.Controls.Add(Me.Label21)
        Me.tpgPerson.Controls.Add(Me.txtTel3)
        Me.tpgPerson.Controls.Add(Me.Label20)
        Me.tpgPerson.Controls.Add(Me.Label19)
        Me.tpgPerson.Controls.Add(Me.txtTel2)
        Me.tpgPerson.Controls.Add(Me.Label18)
        Me.tpgPerson.Controls.Add(Me.txtTel1)
        Me.tpgPerson.Controls.Add(Me.txtAddress3)
        Me.tpgPerson.Controls.Add(Me.Label17)
        Me.tpgPerson.Controls.Add(Me.txtAddress1)
        Me.tpgPerson.Controls.Add(Me.Label16)
        Me.tpgPerson.Controls.Add(Me.cmbPref)
        Me.tpgPerson.Controls.Add(Me.Label15)
        Me.tpgPerson.Controls.Add(Me.txtZip2)
        Me.tpgPerson.Controls.Add(Me.Label14)
        Me.tpgPerson.Controls.Add(Me.txtZip1)
        Me.tpgPerson.Controls.Add(Me.Label13)
        Me.tpgPerson.Controls.Add(Me.Label12)
        Me.tpgPerson.Controls.Add(Me.cmbBirth_Day)
        Me.tpgPerson.Controls.Add(Me.Label11)
        Me.tpgPerson.Controls.Add(Me.cmbBirth_Month)
        Me.tpgPerson.Controls.Add(Me.Label10)
        Me.tpgPerson.Controls.Add(Me.cmbBirth_Year)
        Me.tpgPerson.Controls.Add(Me.Label9)
        Me.tpgPerson.Controls.Add(Me.cmbSex)
        Me.tpgPerson.Controls.Add(Me.Label8)
        Me.tpgPerson.Controls.Add(Me.txtUserKana2)
        Me.tpgPerson.Controls.Add(Me.Label7)
        Me.tpgPerson.Controls.Add(Me.txtUserKana1)
        Me.tpgPerson.Controls.Add(Me.txtUserName2)
        Me.tpgPerson.Controls.Add(Me.Label6)
        Me.tpgPerson.Controls.Add(Me.txtUserName1)
        Me.tpgPerson.Location = New System.Drawing.Point(4, 22)
        Me.tpgPerson.Name = "tpgPerson"
        Me.tpgPerson.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgPerson.Size = New System.Drawing.Size(588, 352)
        Me.tpgPerson.TabIndex = 1
        Me.tpgPerson.Text = "登録者情報"
        Me.tpgPerson.UseVisualStyleBackColor = True
        '
        'txtAddress2
        '
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtAddress2.Location = New System.Drawing.Point(134, 272)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(401, 20)
        Me.txtAddress2.TabIndex = 15
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(16, 275)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "番地"
        '
        'txtCompanyKana
        '
        Me.txtCompanyKana.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtCompanyKana.Location = New System.Drawing.Point(134, 32)
        Me.txtCompanyKana.Name = "txtCompanyKana"
        Me.txtCompanyKana.Size = New System.Drawing.Size(401, 20)
        Me.txtCompanyKana.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 35)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(105, 13)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = "会社名（カナ）"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtCompanyName.Location = New System.Drawing.Point(134, 6)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(401, 20)
        Me.txtCompanyName.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 13)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "会社名"
        '
        'txtMail
        '
        Me.txtMail.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMail.Location = New System.Drawing.Point(134, 112)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(401, 20)
        Me.txtMail.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 115)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(105, 13)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "メールアドレス"
        '
        'txtTel3
        '
        Me.txtTel3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTel3.Location = New System.Drawing.Point(316, 324)
        Me.txtTel3.Name = "txtTel3"
        Me.txtTel3.Size = New System.Drawing.Size(63, 20)
        Me.txtTel3.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(296, 327)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "-"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(205, 327)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "-"
        '
        'txtTel2
        '
        Me.txtTel2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTel2.Location = New System.Drawing.Point(225, 324)
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(63, 20)
        Me.txtTel2.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 327)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 13)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "電話番号"
        '
        'txtTel1
        '
        Me.txtTel1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTel1.Location = New System.Drawing.Point(134, 324)
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(63, 20)
        Me.txtTel1.TabIndex = 17
        '
        'txtAddress3
        '
        Me.txtAddress3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtAddress3.Location = New System.Drawing.Point(134, 298)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(401, 20)
        Me.txtAddress3.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 301)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "マンション等"
        '
        'txtAddress1
        '
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtAddress1.Location = New System.Drawing.Point(134, 246)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(401, 20)
        Me.txtAddress1.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 249)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "市区町村"
        '
        'cmbPref
        '
        Me.cmbPref.FormattingEnabled = True
        Me.cmbPref.Location = New System.Drawing.Point(134, 219)
        Me.cmbPref.Name = "cmbPref"
        Me.cmbPref.Size = New System.Drawing.Size(118, 21)
        Me.cmbPref.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 223)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "都道府県"
        '
        'txtZip2
        '
        Me.txtZip2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZip2.Location = New System.Drawing.Point(206, 193)
        Me.txtZip2.Name = "txtZip2"
        Me.txtZip2.Size = New System.Drawing.Size(54, 20)
        Me.txtZip2.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(186, 197)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "-"
        '
        'txtZip1
        '
        Me.txtZip1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZip1.Location = New System.Drawing.Point(134, 193)
        Me.txtZip1.Name = "txtZip1"
        Me.txtZip1.Size = New System.Drawing.Size(46, 20)
        Me.txtZip1.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 197)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "郵便番号"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(351, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "日"
        '
        'cmbBirth_Day
        '
        Me.cmbBirth_Day.FormattingEnabled = True
        Me.cmbBirth_Day.Location = New System.Drawing.Point(305, 166)
        Me.cmbBirth_Day.Name = "cmbBirth_Day"
        Me.cmbBirth_Day.Size = New System.Drawing.Size(40, 21)
        Me.cmbBirth_Day.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(278, 170)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "月"
        '
        'cmbBirth_Month
        '
        Me.cmbBirth_Month.FormattingEnabled = True
        Me.cmbBirth_Month.Location = New System.Drawing.Point(232, 166)
        Me.cmbBirth_Month.Name = "cmbBirth_Month"
        Me.cmbBirth_Month.Size = New System.Drawing.Size(40, 21)
        Me.cmbBirth_Month.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(203, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "年"
        '
        'cmbBirth_Year
        '
        Me.cmbBirth_Year.FormattingEnabled = True
        Me.cmbBirth_Year.Location = New System.Drawing.Point(134, 166)
        Me.cmbBirth_Year.Name = "cmbBirth_Year"
        Me.cmbBirth_Year.Size = New System.Drawing.Size(63, 21)
        Me.cmbBirth_Year.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 170)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "生年月日"
        '
        'cmbSex
        '
        Me.cmbSex.FormattingEnabled = True
        Me.cmbSex.Location = New System.Drawing.Point(134, 139)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Size = New System.Drawing.Size(90, 21)
        Me.cmbSex.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "性別"
        '
        'txtUserKana2
        '
        Me.txtUserKana2.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtUserKana2.Location = New System.Drawing.Point(276, 85)
        Me.txtUserKana2.Name = "txtUserKana2"
        Me.txtUserKana2.Size = New System.Drawing.Size(135, 20)
        Me.txtUserKana2.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "氏名（カナ）"
        '
        'txtUserKana1
        '
        Me.txtUserKana1.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtUserKana1.Location = New System.Drawing.Point(134, 85)
        Me.txtUserKana1.Name = "txtUserKana1"
        Me.txtUserKana1.Size = New System.Drawing.Size(135, 20)
        Me.txtUserKana1.TabIndex = 4
        '
        'txtUserName2
        '
        Me.txtUserName2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtUserName2.Location = New System.Drawing.Point(276, 58)
        Me.txtUserName2.Name = "txtUserName2"
        Me.txtUserName2.Size = New System.Drawing.Size(135, 20)
        Me.txtUserName2.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "氏名"
        '
        'txtUserName1
        '
        Me.txtUserName1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtUserName1.Location = New System.Drawing.Point(134, 58)
        Me.txtUserName1.Name = "txtUserName1"
        Me.txtUserName1.Size = New System.Drawing.Size(135, 20)
        Me.txtUserName1.TabIndex = 2
        '
        'tbpBank
        '
        Me.tbpBank.Controls.Add(Me.txtKouzaKana)
        Me.tbpBank.Controls.Add(Me.Label26)
        Me.tbpBank.Controls.Add(Me.txtKouzaName)
        Me.tbpBank.Controls.Add(Me.Label25)
        Me.tbpBank.Controls.Add(Me.txtKouzaNo)
        Me.tbpBank.Controls.Add(Me.Label24)
        Me.tbpBank.Controls.Add(Me.txtBankName)
        Me.tbpBank.Controls.Add(Me.Label23)
        Me.tbpBank.Controls.Add(Me.cmbKouzaType)
        Me.tbpBank.Controls.Add(Me.Label37)
        Me.tbpBank.Controls.Add(Me.Label38)
        Me.tbpBank.Controls.Add(Me.txtBranchKana)
        Me.tbpBank.Controls.Add(Me.Label39)
        Me.tbpBank.Controls.Add(Me.txtBranchName)
        Me.tbpBank.Location = New System.Drawing.Point(4, 22)
        Me.tbpBank.Name = "tbpBank"
        Me.tbpBank.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpBank.Size = New System.Drawing.Size(588, 352)
        Me.tbpBank.TabIndex = 2
        Me.tbpBank.Text = "口座情報"
        Me.tbpBank.UseVisualStyleBackColor = True
        '
        'txtKouzaKana
        '
        Me.txtKouzaKana.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtKouzaKana.Location = New System.Drawing.Point(148, 211)
        Me.txtKouzaKana.Name = "txtKouzaKana"
        Me.txtKouzaKana.Size = New System.Drawing.Size(312, 20)
        Me.txtKouzaKana.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 215)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 13)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "口座名義（カナ）"
        '
        'txtKouzaName
        '
        Me.txtKouzaName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKouzaName.Location = New System.Drawing.Point(148, 182)
        Me.txtKouzaName.Name = "txtKouzaName"
        Me.txtKouzaName.Size = New System.Drawing.Size(312, 20)
        Me.txtKouzaName.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 185)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 13)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "口座名義"
        '
        'txtKouzaNo
        '
        Me.txtKouzaNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKouzaNo.Location = New System.Drawing.Point(148, 155)
        Me.txtKouzaNo.MaxLength = 7
        Me.txtKouzaNo.Name = "txtKouzaNo"
        Me.txtKouzaNo.Size = New System.Drawing.Size(77, 20)
        Me.txtKouzaNo.TabIndex = 4
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 158)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 13)
        Me.Label24.TabIndex = 72
        Me.Label24.Text = "口座番号"
        '
        'txtBankName
        '
        Me.txtBankName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBankName.Location = New System.Drawing.Point(148, 46)
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Size = New System.Drawing.Size(312, 20)
        Me.txtBankName.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 13)
        Me.Label23.TabIndex = 70
        Me.Label23.Text = "銀行名"
        '
        'cmbKouzaType
        '
        Me.cmbKouzaType.FormattingEnabled = True
        Me.cmbKouzaType.Location = New System.Drawing.Point(148, 127)
        Me.cmbKouzaType.Name = "cmbKouzaType"
        Me.cmbKouzaType.Size = New System.Drawing.Size(77, 21)
        Me.cmbKouzaType.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(16, 131)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 43
        Me.Label37.Text = "口座"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(16, 103)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(105, 13)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = "支店名（カナ）"
        '
        'txtBranchKana
        '
        Me.txtBranchKana.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtBranchKana.Location = New System.Drawing.Point(148, 100)
        Me.txtBranchKana.Name = "txtBranchKana"
        Me.txtBranchKana.Size = New System.Drawing.Size(312, 20)
        Me.txtBranchKana.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 76)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(49, 13)
        Me.Label39.TabIndex = 38
        Me.Label39.Text = "支店名"
        '
        'txtBranchName
        '
        Me.txtBranchName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBranchName.Location = New System.Drawing.Point(148, 73)
        Me.txtBranchName.Name = "txtBranchName"
        Me.txtBranchName.Size = New System.Drawing.Size(312, 20)
        Me.txtBranchName.TabIndex = 1
        '
        'cmbUserType
        '
        Me.cmbUserType.FormattingEnabled = True
        Me.cmbUserType.Location = New System.Drawing.Point(125, 18)
        Me.cmbUserType.Name = "cmbUserType"
        Me.cmbUserType.Size = New System.Drawing.Size(82, 21)
        Me.cmbUserType.TabIndex = 11
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(91, 13)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "登録者タイプ"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(512, 18)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(97, 28)
        Me.btnUpdate.TabIndex = 12
        Me.btnUpdate.Text = "登録"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'frmUserInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 454)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.cmbUserType)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.tabMain)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUserInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ﾕｰｻﾞ情報登録"
        Me.tabMain.ResumeLayout(False)
        Me.tpgSiteInfo.ResumeLayout(False)
        Me.tpgSiteInfo.PerformLayout()
        CType(Me.numAccessNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgPerson.ResumeLayout(False)
        Me.tpgPerson.PerformLayout()
        Me.tbpBank.ResumeLayout(False)
        Me.tbpBank.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tpgSiteInfo As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSiteName As System.Windows.Forms.TextBox
    Friend WithEvents tpgPerson As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSiteUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSiteInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numAccessNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtUserName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserKana2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUserKana1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbBirth_Day As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbBirth_Month As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbBirth_Year As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbSex As System.Windows.Forms.ComboBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbPref As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtZip2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtZip1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtTel3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTel1 As System.Windows.Forms.TextBox
    Friend WithEvents tbpBank As System.Windows.Forms.TabPage
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtBankName As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbKouzaType As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtBranchKana As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtBranchName As System.Windows.Forms.TextBox
    Friend WithEvents txtKouzaNo As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtKouzaName As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtKouzaKana As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbUserType As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtLoginID As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyKana As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtSiteKana As System.Windows.Forms.TextBox
End Class
