' Clicking RichTextBoxzysm copies strLIST to the clipboard when it holds text.
Partial Public Class Form1
    Inherits Form


    Private Sub RichTextBoxzysm_Click(sender As Object, e As EventArgs) Handles RichTextBoxzysm.Click
        ' VB compares Nothing as equal to "", so null is skipped too; Clipboard.SetText rejects
        ' empty or null text.
        If strLIST <> "" Then
            Clipboard.SetText(strLIST)
        End If
    End Sub

End Class
