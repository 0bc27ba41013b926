''' <summary>
''' Tests the two entry screens for the week's figures: nhap edits the current unit's row of
''' tonghop, and fsua steps through every stored row to edit or delete it. Both save with Bghi, and
''' the results are checked by reading the week file back and by the messages in ThongBao.
''' </summary>
Public Class NhapTests

    <Fact>
    Public Sub NhapGhiSoLieuCuaDonViVaMoLaiThayLai()
        Chay(Sub()
                 Khoidong()
                 ' The menu click is kept in a variable so the same action opens nhap twice.
                 Dim mo = Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem.PerformClick()
                 Kichban(mo, B("nhap", Sub(f)
                                           Dim n = My.Forms.nhap
                                           Assert.Equal("35 - VKSND tỉnh Hà Nam", n.tendv.Text)
                                           Assert.Equal("Bắt khẩn cấp", n.dluoi.Rows(1).Cells(1).Value)
                                           ' Column 2 holds the value, and grid rows follow the
                                           ' figures in order: row 0 is D1 and row 1 is D2.
                                           n.dluoi.Rows(0).Cells(2).Value = "4"
                                           n.dluoi.Rows(1).Cells(2).Value = "2"
                                           n.Bghi.PerformClick()
                                           f.Close()
                                       End Sub))
                 Dim giu As String = Nothing
                 Kichban(mo, B("nhap", Sub(f)
                                           Dim n = My.Forms.nhap
                                           ' Reopening shows the saved 4, so nhap loads the stored
                                           ' row rather than a blank one.
                                           giu = n.dluoi.Rows(0).Cells(2).Value.ToString
                                           n.dluoi.Rows(0).Cells(2).Value = "5"
                                           n.Bghi.PerformClick()
                                           f.Close()
                                       End Sub))
                 Assert.Equal("4", giu)
                 Dim t = Doc(Tuan, "select dv,D1,D2,D3 from tonghop")
                 ' Two saves leave one row for unit 35, updated in place. A figure never typed,
                 ' such as D3, reads as 0.
                 Assert.Equal(1, t.Rows.Count)
                 Assert.Equal("35", t.Rows(0)("dv"))
                 Assert.Equal({5L, 2L, 0L}, {t.Rows(0)("D1"), t.Rows(0)("D2"), t.Rows(0)("D3")})
                 Assert.Equal({"Đã ghi xong!", "Đã ghi xong!"}, ThongBao)
             End Sub)
    End Sub

    <Fact>
    Public Sub FsuaDiQuaTungBanGhiSuaVaXoa()
        Chay(Sub()
                 Khoidong()
                 ' Two rows, 3501 with D1 = 1 and 3502 with D1 = 2, to step through.
                 Ghi(Tuan, "insert into tonghop(dv,D1) values ('3501',1)", "insert into tonghop(dv,D1) values ('3502',2)")
                 Dim thay As New List(Of String)
                 Kichban(Sub() My.Forms.Chinh.SửaDữLiệuTừngBảnGhiToolStripMenuItem.PerformClick(),
                     B("fsua", Sub(f)
                                   Dim s = My.Forms.fsua
                                   thay.Add(s.tendv.Text + "=" + s.dluoi.Rows(0).Cells(2).Value.ToString)
                                   ' Previous on the first record gives the first-record message
                                   ' and stays put. Forward then moves to 3502.
                                   s.Previous.PerformClick()
                                   s.Forward.PerformClick()
                                   thay.Add(s.tendv.Text + "=" + s.dluoi.Rows(0).Cells(2).Value.ToString)
                                   ' Forward on the last record gives the last-record message, so
                                   ' the 7 is written to 3502.
                                   s.Forward.PerformClick()
                                   s.dluoi.Rows(0).Cells(2).Value = "7"
                                   s.Bghi.PerformClick()
                                   ' first returns to 3501, which Bxoa deletes. The form then
                                   ' shows 3502 with its saved 7.
                                   s.first.PerformClick()
                                   thay.Add(s.tendv.Text + "=" + s.dluoi.Rows(0).Cells(2).Value.ToString)
                                   s.Bxoa.PerformClick()
                                   thay.Add(s.tendv.Text + "=" + s.dluoi.Rows(0).Cells(2).Value.ToString)
                                   f.Close()
                               End Sub))
                 Assert.Equal({"3501 - VKSND thành phố Phủ Lý=1", "3502 - VKSND thị xã Duy Tiên=2", "3501 - VKSND thành phố Phủ Lý=1", "3502 - VKSND thị xã Duy Tiên=7"}, thay)
                 Assert.Equal({"Bản ghi đầu!", "Bản ghi cuối!", "Đã ghi xong!", "Một bản ghi đã bị xoá!"}, ThongBao)
                 Dim t = Doc(Tuan, "select dv,D1 from tonghop")
                 Assert.Equal(1, t.Rows.Count)
                 Assert.Equal({"3502", "7"}, {t.Rows(0)("dv").ToString, t.Rows(0)("D1").ToString})
             End Sub)
    End Sub
End Class
