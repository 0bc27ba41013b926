Imports System.IO
''' <summary>
''' Copies the week's data file, the one "Copy dữ liệu ra để truyền" sends, into the folder given,
''' under the same name.
''' </summary>
Public Class saoluu
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub

    Private Sub Bthuchien_Click(sender As Object, e As EventArgs) Handles Bthuchien.Click
        Dim tengoc As String = "jalmetec" & _denngay.Replace("/", "").Trim & ".f" & _xdonvi
        If Strings.Right(Me.TextBox1.Text, 1) <> "\" Then Me.TextBox1.Text = Me.TextBox1.Text + "\"
        File.Copy(_thumuc & "data\" & tengoc, Me.TextBox1.Text & tengoc, True)
        MsgBox("Đã sao lưu xong!")
    End Sub
End Class
