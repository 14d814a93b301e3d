Imports System.Xml

Namespace Util.Resource
    ''' <summary>
    ''' 画面メッセージの取得(埋め込みのメッセージ表 Messages.xml)
    ''' </summary>
    Public Class UIMessageResource

        ''' <summary>
        ''' Built when the class is first used; if the embedded Messages.xml cannot be loaded, the
        ''' constructor throws and no message can be read.
        ''' </summary>
        Private Shared singleton As New UIMessageResource()

        Private messages As New Dictionary(Of String, String)

        Public Shared Function GetInstance() As UIMessageResource
            Return singleton
        End Function

        Private Sub New()
            Dim doc As New XmlDocument()
            Using stream As IO.Stream = GetType(UIMessageResource).Assembly.GetManifestResourceStream("Messages.xml")
                doc.Load(stream)
            End Using
            ' Every Message element at any depth is read; a code that appears twice keeps the text
            ' of its last occurrence, because the indexer overwrites.
            For Each node As XmlElement In doc.DocumentElement.GetElementsByTagName("Message")
                messages(node.GetAttribute("code")) = node.InnerText
            Next
        End Sub

        ''' <summary>コードのメッセージ(表にないコードは例外)</summary>
        Public Function GetUIMessage(ByVal code As String) As UIMessage
            ' Checked first, so an unknown code gives an ArgumentException naming the code instead
            ' of a KeyNotFoundException.
            If Not messages.ContainsKey(code) Then
                Throw New ArgumentException("Unknown message code: " & code)
            End If
            Return New UIMessage(code, messages(code))
        End Function

        Public Function GetUIMessage2(ByVal code As String) As UIMessage
            Return GetUIMessage(code)
        End Function

        ''' <summary>コードのメッセージ本文に引数を埋め込んだもの</summary>
        Public Function GetUIMessageOnly(ByVal code As String, ByVal ParamArray args() As Object) As String
            ' The message text is used as a format string: {0}, {1} and so on take args in order,
            ' and a placeholder beyond args throws FormatException.
            Return String.Format(GetUIMessage(code).GetMessage(), args)
        End Function

    End Class

    ''' <summary>画面メッセージ</summary>
    Public Class UIMessage

        Private code As String
        Private message As String

        Public Sub New(ByVal code As String, ByVal message As String)
            Me.code = code
            Me.message = message
        End Sub

        Public Function GetCode() As String
            Return code
        End Function

        Public Function GetMessage() As String
            Return message
        End Function

    End Class
End Namespace
