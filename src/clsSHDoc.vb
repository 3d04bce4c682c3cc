' Drives Internet Explorer windows through the shell's window collection: it opens a browser at a
' URL, lists open HTML windows by handle and address, and fills form fields in one chosen window.
' Callers gather handles with GetIEHandleAndURL, then pass one handle and a dictionary from
' element name to value into a Set method. That method finds the window by HWND and looks up
' elements by their name attribute. The ShellWindows field supplies the windows and raises the
' registration event that is relayed as NewIEOpen.
Imports SHDocVw
Imports mshtml
Public Class clsSHDoc
    Public Event NewIEOpen()
    ''' <summary>
    ''' Enumerated by each lookup method; WithEvents lets its WindowRegistered event reach the
    ''' handler below.
    ''' </summary>
    Private WithEvents SWs As New ShellWindows

    Public Sub CreateNewIE(ByVal pURL As String)
        Dim ie As InternetExplorer
        ' The new browser window starts hidden, so Visible is set before navigating.
        ie = CreateObject("InternetExplorer.application")
        ie.Visible = True
        ie.Navigate(pURL)
    End Sub

    Public Sub SetText(ByVal pHWND As Integer, ByVal pData As Dictionary(Of String, String))
        For Each oExp As InternetExplorer In SWs
            ' Only the first window with a matching HWND is processed, and Exit Sub then stops the
            ' search; an unmatched handle changes nothing.
            If oExp.HWND = pHWND Then
                For i As Integer = 0 To pData.Count - 1
                    ' The Try is per key, so a missing element or an index past the last match
                    ' abandons only that key.
                    Try
                        Dim elems = oExp.Document.GetElementsByName(pData.Keys(i))
                        If Not IsNothing(elems(0)) Then
                            ' Up to 21 same-named elements are tried, and the first index beyond
                            ' the matches throws, which ends this key through the Catch. The type
                            ' name must contain Input or TextArea after its first character,
                            ' because IndexOf returns 0 for a match at the start.
                            For j As Integer = 0 To 20
                                If oExp.Document.GetElementsByName(pData.Keys(i))(j).GetType.Name.IndexOf("Input") > 0 _
                                OrElse oExp.Document.GetElementsByName(pData.Keys(i))(j).GetType.Name.IndexOf("TextArea") > 0 Then
                                    oExp.Document.GetElementsByName(pData.Keys(i))(j).InnerText = pData.Values(i)
                                End If
                            Next
                        End If
                    Catch ex As Exception
                    End Try
                Next
                Exit Sub
            End If
        Next
    End Sub

    Public Sub SetCombo(ByVal pHWND As Integer, ByVal pData As Dictionary(Of String, String))
        For Each oExp As InternetExplorer In SWs
            If oExp.HWND = pHWND Then
                For i As Integer = 0 To pData.Count - 1
                    Try
                        Dim elems = oExp.Document.GetElementsByName(pData.Keys(i))
                        If Not IsNothing(elems(0)) Then
                            ' Only the first element carrying that name gets its value attribute
                            ' set.
                            oExp.Document.GetElementsByName(pData.Keys(i))(0).SetAttribute("value", pData.Values(i))
                        End If
                    Catch ex As Exception
                    End Try
                Next
                Exit Sub
            End If
        Next
    End Sub
    Public Sub SetRadio(ByVal pHWND As Integer, ByVal pData As Dictionary(Of String, Integer))
        For Each oExp As InternetExplorer In SWs
            If oExp.HWND = pHWND Then
                For i As Integer = 0 To pData.Count - 1
                    Try
                        Dim elems = oExp.Document.GetElementsByName(pData.Keys(i))
                        ' The integer is a zero-based position among same-named elements, so an
                        ' entry of sex and 1 checks the second element named sex.
                        If Not IsNothing(elems(pData.Values(i))) Then
                            oExp.Document.GetElementsByName(pData.Keys(i))(pData.Values(i)).SetAttribute("checked", "1")
                        End If
                    Catch ex As Exception
                    End Try
                Next
                Exit Sub
            End If
        Next
    End Sub

    Public Sub SetAttribute(ByVal pHWND As Integer, ByVal pData As Dictionary(Of String, String))
        ' This Try encloses every loop, so the first failure, such as indexing past the last of up
        ' to 51 same-named elements, ends the whole method and leaves later keys untouched.
        Try
            For Each oExp As InternetExplorer In SWs
                If oExp.HWND = pHWND Then
                    For i As Integer = 0 To pData.Count - 1
                        For j As Integer = 0 To 50
                            oExp.Document.GetElementsByName(pData.Keys(i))(j).SetAttribute("checked", "1")
                        Next
                    Next
                    Exit Sub
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub GetIEHandleAndURL(ByRef pdicData As Dictionary(Of Integer, String))
        For Each ox As InternetExplorer In SWs
            With ox
                ' Windows not showing an HTML document are skipped, and handles already in the
                ' caller's dictionary keep their existing URL instead of being overwritten.
                If TypeOf .Document Is HTMLDocument AndAlso Not pdicData.Keys.Contains(.HWND) Then
                    Call pdicData.Add(.HWND, .LocationURL)
                End If
            End With
        Next
    End Sub

    Private Sub SWs_WindowRegistered(ByVal lCookie As Integer) Handles SWs.WindowRegistered
        RaiseEvent NewIEOpen()
    End Sub

End Class
