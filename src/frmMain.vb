''' <summary>
''' Fills web forms with stored user details. At load it reads the site definitions from an XML file
''' into g_clsAD and quits if that read fails. It then reads the saved user data into g_clsUI, or
''' opens frmUserInfo when there is none, and lists the sites in the combo box. One button opens the
''' chosen site's URL in a new browser through clsSHDoc. The other takes each open browser window's
''' handle and URL, finds the site definition for that URL, and writes the person or company values
''' into the window's text, combo and radio fields.
''' </summary>
Public Class frmMain

  Private WithEvents clsSHDoc As New clsSHDoc

  Private Sub NewIEOpen() Handles clsSHDoc.NewIEOpen

  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUserInfo.Click
    SetUserInfo()
  End Sub

  Private Sub SetUserInfo()
    Dim pDic As New Dictionary(Of Integer, String)
    Dim pclsAD As clsAffiliateDef
    Dim TextDic As Dictionary(Of String, String)
    Dim ComboDic As Dictionary(Of String, String)
    Dim RadioDic As Dictionary(Of String, Integer)
    Dim RadioValue As Object
    Try
      ' pDic maps each browser window's handle (key) to its URL (value); Keys(i) and Values(i) are
      ' read at the same position, so each URL stays paired with its own handle.
      clsSHDoc.GetIEHandleAndURL(pDic)
      TextDic = New Dictionary(Of String, String)
      ComboDic = New Dictionary(Of String, String)
      RadioDic = New Dictionary(Of String, Integer)
      pclsAD = Nothing
      For i As Integer = 0 To pDic.Count - 1
        ' The three dictionaries are reused for every window, so clearing them keeps one site's
        ' values out of the next window.
        TextDic.Clear()
        ComboDic.Clear()
        RadioDic.Clear()
        ' A URL with no matching definition gives Nothing, and that window is left untouched.
        pclsAD = g_clsAD.GetAffiliateDef(pDic.Values(i))
        If IsNothing(pclsAD) = False AndAlso IsNothing(g_clsUI) = False Then
          If g_clsUI.UserType = eUserType.PersonUser Then
            ' 個人の場合
            For Each itm As clsAffiliateDef.InputInfo In pclsAD.PersonTextData
              ' Add throws on a repeated field name, and the outer Catch then ends the loop, so
              ' the remaining windows are not filled.
              TextDic.Add(itm.FieldName, CStr(g_clsUI.GetData(itm.DataProperty)))
            Next
            For Each itm As clsAffiliateDef.InputInfo In pclsAD.PersonComboData
              ComboDic.Add(itm.FieldName, CStr(g_clsUI.GetData(itm.DataProperty)))
            Next
            For Each itm As clsAffiliateDef.InputInfo In pclsAD.PersonRadioData
              ' A stored value that does not convert to Integer is skipped, so the other fields and
              ' windows are still filled.
              RadioValue = g_clsUI.GetData(itm.DataProperty)
              ' CInt(Nothing) is 0, so a missing value selects radio index 0. A stored "2" becomes
              ' 2, and "abc" is skipped.
              If IsNothing(RadioValue) OrElse IsNumeric(RadioValue) Then RadioDic.Add(itm.FieldName, CInt(RadioValue))
            Next
          Else
            ' 法人の場合
            For Each itm As clsAffiliateDef.InputInfo In pclsAD.CompanyTextData
              TextDic.Add(itm.FieldName, CStr(g_clsUI.GetData(itm.DataProperty)))
            Next
            For Each itm As clsAffiliateDef.InputInfo In pclsAD.CompanyComboData
              ComboDic.Add(itm.FieldName, CStr(g_clsUI.GetData(itm.DataProperty)))
            Next
            For Each itm As clsAffiliateDef.InputInfo In pclsAD.CompanyRadioData
              RadioValue = g_clsUI.GetData(itm.DataProperty)
              If IsNothing(RadioValue) OrElse IsNumeric(RadioValue) Then RadioDic.Add(itm.FieldName, CInt(RadioValue))
            Next
          End If
          ' 共通部分
          For Each itm As clsAffiliateDef.InputInfo In pclsAD.CommonTextData
            ' A field name already set from the person or company list takes the common value.
            TextDic(itm.FieldName) = CStr(g_clsUI.GetData(itm.DataProperty))
          Next
          For Each itm As clsAffiliateDef.InputInfo In pclsAD.CommonComboData
            ' Index assignment, so a common combo value replaces an earlier person or company
            ' value for the same field.
            ComboDic(itm.FieldName) = CStr(g_clsUI.GetData(itm.DataProperty))
          Next
          For Each itm As clsAffiliateDef.InputInfo In pclsAD.CommonRadioData
            RadioValue = g_clsUI.GetData(itm.DataProperty)
            If IsNothing(RadioValue) OrElse IsNumeric(RadioValue) Then RadioDic(itm.FieldName) = CInt(RadioValue)
          Next
          ' The handle picks the target window, and text, combo and radio values are written in
          ' that order.
          clsSHDoc.SetText(pDic.Keys(i), TextDic)
          clsSHDoc.SetCombo(pDic.Keys(i), ComboDic)
          clsSHDoc.SetRadio(pDic.Keys(i), RadioDic)
        End If
      Next

    Catch ex As Exception

    End Try
  End Sub

  Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      ' Places the form at the top-right corner of the primary screen's working area.
      Me.Top = Screen.PrimaryScreen.WorkingArea.Top
      Me.Left = Screen.PrimaryScreen.WorkingArea.Right - Me.Width

      ' XMLファイル定義情報の読込み
      If clsXMLBase.ReadXMLFile(g_AffiDefXmlPath, g_clsAD, GetType(clsAffiliateDefList)) = False Then
        ' XMLファイル読込みに失敗した場合はプログラムを終了する
        MessageBox.Show("インターネットに接続できませんでした。" & vbCrLf & "アプリケーションを終了します。", _
                        "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Application.Exit()
        Exit Sub
      End If
      ' The user file is read only while g_clsUI is still empty.
      If IsNothing(g_clsUI) = True Then
        Try
          clsXMLBase.ReadXMLFile(g_UserInfoXmlPath, g_clsUI, GetType(clsUserInfo))
        Catch ex As Exception
          ' A file that cannot be read is registered anew below, as on the first start.
        End Try
      End If
      ' ユーザ情報の登録が行われていない場合はユーザ情報の登録を行う
      If IsNothing(g_clsUI) = True Then
        ' If the dialog closes without setting g_clsUI, SetUserInfo later skips every window.
        Using f As New frmUserInfo
          f.ShowDialog()
        End Using
      End If

      With cmbAFData.Items
        .Clear()
        Dim idx As Integer = 0
        ' idx starts counting at 1, and "00" pads it to entries such as "01:" and "10:". Combo
        ' index i still matches SiteInfos position i, the index that GetSelectIndexURL receives.
        For Each itm As clsAffiliateDef In g_clsAD.SiteInfos
          idx += 1
          .Add(idx.ToString("00") & ":" & itm.SiteName)
        Next
        If .Count > 0 Then
          cmbAFData.SelectedIndex = 0
        End If
      End With

    Catch ex As Exception

    End Try
  End Sub

  Private Sub btnDispHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispHP.Click
    Try
      ' SelectedIndex is -1 when no sites were listed.
      clsSHDoc.CreateNewIE(g_clsAD.GetSelectIndexURL(cmbAFData.SelectedIndex))
    Catch ex As Exception

    End Try
  End Sub

  Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
    Try
      Application.Exit()
    Catch ex As Exception

    End Try
  End Sub

  Private Sub mnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdate.Click
    Try
      ' Opens the same modal dialog that load uses, so the stored user data can be edited later.
      Using f As New frmUserInfo
        f.ShowDialog()
      End Using
    Catch ex As Exception

    End Try
  End Sub
End Class
