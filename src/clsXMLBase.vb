' Saves an object to a UTF-8 XML file and loads one back through XmlSerializer, reading either a
' local path or an http or https address. The caller passes the runtime Type, so one pair of
' shared methods serves any serializable class, and the loaded object returns through a ByRef
' argument.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Text
Imports System.Net

Public Class clsXMLBase

    ''' <summary>
    ''' Any existing file at pPath is overwritten, because the append flag is False.
    ''' </summary>
    Public Shared Sub OutputXMLFile(ByVal pPath As String, ByVal pData As Object, ByVal pDataType As Type, ByVal pSeriType() As System.Type)

        ' シリアライズする
        Dim serializer As New XmlSerializer(pDataType)
        ' ストリームを作成する
        Using sw As StreamWriter = New StreamWriter(pPath _
            , False _
            , System.Text.Encoding.UTF8)

            'シリアル化し、XMLファイルに書き込む 
            serializer.Serialize(sw, pData)
        End Using

    End Sub

    Public Shared Function ReadXMLFile(ByVal pPath As String, ByRef pData As Object, ByVal pDataType As Type, Optional ByVal pSeriType() As System.Type = Nothing) As Boolean

        ' シリアライズする
        Dim serializer As New XmlSerializer(pDataType)
        ' DTDs are skipped and no resolver is set, so external entities are not fetched while
        ' reading.
        Dim settings As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}


        ' The scheme may appear anywhere in the string; any other path is treated as a local file.
        If pPath.IndexOf("http://") >= 0 OrElse pPath.IndexOf("https://") >= 0 Then
            Dim u As New Uri(pPath)
            Dim req As WebRequest = WebRequest.Create(u)

            Try
                Dim res As WebResponse = req.GetResponse()
                Using sr As New StreamReader(res.GetResponseStream(), Encoding.UTF8)
                    Using xr As XmlReader = XmlReader.Create(sr, settings)
                        pData = serializer.Deserialize(xr)
                    End Using
                End Using
            Catch ex As Exception
                'WebExceptionが発生した場合の処理
                Return False
            End Try
        Else
            If File.Exists(pPath) = True Then

                Using sr As New StreamReader(pPath, System.Text.Encoding.UTF8)
                    Using xr As XmlReader = XmlReader.Create(sr, settings)
                        pData = serializer.Deserialize(xr)
                    End Using
                End Using

            End If
        End If

        ' True is also returned when the local file does not exist, leaving pData unchanged, and
        ' local read errors are not caught here.
        Return True

    End Function

End Class
