' Stand-in for Microsoft Word's automation objects (Word.Application), which need COM and Word.
' The document's text travels through the clipboard as Word's does; no spelling or grammar is
' checked, so the text comes back as it went in.
Namespace Word
    Public Class Application
        Public ReadOnly Documents As New Documents
        Public Visible As Boolean = True
        Public WindowState As Integer
        Public Top As Integer

        Public Sub Quit()
        End Sub
    End Class

    Public Class Documents
        Public Function Add() As Document
            Return New Document
        End Function
    End Class

    Public Class Document
        Public ReadOnly Content As New Range
        Public Saved As Boolean

        Public Sub Activate()
        End Sub

        Public Sub CheckSpelling()
        End Sub

        Public Sub CheckGrammar()
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Range
        Public Text As String = ""

        Public Sub Paste()
            Text = Clipboard.GetText()
        End Sub

        Public Sub Copy()
            Clipboard.SetText(Text)
        End Sub
    End Class
End Namespace
