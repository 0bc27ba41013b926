' Form that imports each unit's figures from its export file in a chosen folder into the data
' database. It first reads the unit codes from the dv table of the common file. Then, for each
' unit whose file exists, ten tables are cleared of that unit's rows and refilled from the tables
' of the same name in the file, with dstruong supplying the column list each time. Because
' dstruong rewrites the shared _sltruong and _mtruong, the summary table's columns are reloaded at
' the end for the report code.
Imports System.Data.OleDb
Imports System.IO
Public Class nhandulieu
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub

    Private Sub Bthuchien_Click(sender As Object, e As EventArgs) Handles Bthuchien.Click
        ' madv is filled from index 0, and after the read loop i holds the number of unit codes.
        Dim madv(90) As String
        Dim bang(15) As String
        bang(1) = "tonghop"
        bang(2) = "nv03"
        bang(3) = "nv04"
        bang(4) = "nv05"
        bang(5) = "nv06"
        bang(6) = "ln04"
        bang(7) = "ln05"
        bang(8) = "nv16"
        bang(9) = "nv17"
        bang(10) = "nv18"
        Dim kn As New OleDbConnection
        kn.ConnectionString = _fchung
        kn.Open()
        Dim c2 As String
        Dim ls As OleDbCommand
        Dim kq As OleDbDataReader
        Dim i As Integer
        Using kn
            c2 = "SELECT ma,noidung FROM dv"
            ls = New OleDbCommand(c2, kn)
            kq = ls.ExecuteReader
            i = 0
            Do While kq.Read
                ' Spaces are stripped so the code matches both the file suffix and the dv column.
                madv(i) = RTrim(LTrim(kq!ma.ToString))
                i = i + 1
            Loop
            kq.Close()
        End Using
        kn.ConnectionString = _fdata
        kn.Open()
        ' Ensures the folder ends in a backslash so the file name can be appended directly.
        If Strings.Right(Me.TextBox1.Text, 1) <> "\" Then Me.TextBox1.Text = Me.TextBox1.Text + "\"
        ' A _denngay of "dd/mm/yyyy" gives "jalmetecddmmyyyy"; each unit's file adds ".f" plus
        ' its code.
        Dim duongdan As String = (Me.TextBox1.Text) + "jalmetec" + _denngay.Replace("/", "").Trim
        Dim i1, i2, i3 As Integer
        Dim gd As OleDbTransaction
        Dim coloi As Boolean = False
        Using kn
            For i1 = 0 To i - 1
                ' A unit's ten tables go in together or not at all: a failure rolls back what was
                ' already replaced, so the unit keeps the data it had.
                gd = kn.BeginTransaction()
                Try
                    If File.Exists(duongdan + ".f" + madv(i1)) Then
                        For i2 = 1 To 10
                            ' Reloads _mtruong for this table, so the INSERT lists exactly its
                            ' columns other than id and dv.
                            dstruong(kn, bang(i2))
                            c2 = "delete from " + bang(i2) + " where dv=?"
                            ls = New OleDbCommand(c2, kn)
                            ls.Transaction = gd
                            ls.Parameters.AddWithValue("?", If(madv(i1), ""))
                            ls.ExecuteNonQuery()
                            ' Jet's IN clause reads the table of the same name from the unit's
                            ' file, and dv comes from the parameter, so copied rows carry this
                            ' unit's code; single quotes in the path are doubled to keep the
                            ' literal intact.
                            c2 = "INSERT INTO " + bang(i2) + " select ? as dv"
                            For i3 = 1 To _sltruong
                                c2 = c2 + "," + _mtruong(i3)
                            Next i3
                            c2 = c2 + " from " + bang(i2) + " in '" + (duongdan + ".f" + madv(i1)).Replace("'", "''") + "'"
                            ls = New OleDbCommand(c2, kn)
                            ls.Transaction = gd
                            ls.Parameters.AddWithValue("?", If(madv(i1), ""))
                            ls.ExecuteNonQuery()
                        Next
                    End If
                    ' A unit without a file still gets an empty transaction committed, and its
                    ' rows stay untouched.
                    gd.Commit()
                Catch ex As Exception
                    gd.Rollback()
                    coloi = True
                    MsgBox("Đơn vị " + madv(i1) + " chưa nhận được dữ liệu: " + ex.Message)
                End Try
            Next
            ' The summary report sums _sltruong figures, so tonghop's column count is put back.
            dstruong(kn, bang(1))
            If Not coloi Then MsgBox("Đã nhận xong dữ liệu!")
        End Using
        kn.Close()
        ls.Dispose()
        kq.Close()
    End Sub
End Class
