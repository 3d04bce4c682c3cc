' Stand-in for Internet Explorer and the shell's window list (COM: SHDocVw), which no machine here has.
' A window reads the page at its URL (http or a file) and shows itself by writing to standard output.
Imports System.Net
Imports System.Runtime.InteropServices

Namespace SHDocVw

    ''' <summary>
    ''' Every instance enumerates the same browser windows, in the order they opened.
    ''' </summary>
    Public Class ShellWindows
        Implements IEnumerable

        Private Shared ReadOnly mWindows As New List(Of InternetExplorer)
        Private Shared ReadOnly mLists As New List(Of ShellWindows)

        Public Event WindowRegistered(ByVal lCookie As Integer)

        Public Sub New()
            mLists.Add(Me)
        End Sub

        Friend Shared Sub Register(ByVal pWindow As InternetExplorer)
            If mWindows.Contains(pWindow) Then Return
            mWindows.Add(pWindow)
            For Each sw As ShellWindows In mLists
                sw.OnWindowRegistered(pWindow.HWND)
            Next
        End Sub

        Private Sub OnWindowRegistered(ByVal lCookie As Integer)
            RaiseEvent WindowRegistered(lCookie)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mWindows.ToArray().GetEnumerator()
        End Function
    End Class

    <ProgId("InternetExplorer.Application")>
    Public Class InternetExplorer

        Private Shared mLastHWND As Integer
        Private ReadOnly mHWND As Integer = Threading.Interlocked.Increment(mLastHWND)
        Private mLocationURL As String
        Private mDocument As mshtml.HTMLDocument

        Public Property Visible As Boolean

        Public ReadOnly Property HWND As Integer
            Get
                Return mHWND
            End Get
        End Property

        Public ReadOnly Property LocationURL As String
            Get
                Return mLocationURL
            End Get
        End Property

        Public ReadOnly Property Document As Object
            Get
                Return mDocument
            End Get
        End Property

        Public Sub Navigate(ByVal URL As String)
            Using wc As New WebClient With {.Encoding = Text.Encoding.UTF8}
                mDocument = New mshtml.HTMLDocument(mHWND, wc.DownloadString(URL))
            End Using
            mLocationURL = URL
            Console.WriteLine("[IE {0}] open {1}", mHWND, URL)
            ShellWindows.Register(Me)
        End Sub
    End Class

End Namespace
