''' <summary>
''' Covers start-up through the batdau dialog: the dates and signatory fields it shows by default,
''' how accepting a new week stores its dates in dsbieu and creates that week's data file, and how
''' an end date that is not a Wednesday is refused and changes nothing. TuanTests, below, checks
''' that restarting on the same week keeps the existing file, and that both the copy menu item and
''' exiting write the file for sending.
''' </summary>
Public Class KhoidongTests

    <Fact>
    Public Sub ChuongTrinhMoVaBatDauGhiTuanMoi()
        Chay(Sub()
                 ' Main blocks until Chinh is closed, so the steps are queued in window order:
                 ' batdau first, then Chinh.
                 Kichban(Sub() My.MyApplication.Main({}),
                     B("batdau", Sub(f)
                                     Dim b = My.Forms.batdau
                                     Assert.Equal("03/12/2026", b.ttungay.Text)
                                     Assert.Equal("09/12/2026", b.tdenngay.Text)
                                     Assert.Equal("Nguyễn Văn An", b.tnguoilap.Text)
                                     Assert.Equal("NGƯỜI LẬP BIỂU", b.cnguoilap.Text)
                                     Assert.Equal("VIỆN TRƯỞNG", b.clanhdao.Text)
                                     Assert.Equal("Trần Thị Bình", b.hotenld.Text)
                                     ' 10 to 16 December 2026 is a week ending on a Wednesday, so
                                     ' it is accepted.
                                     b.tdenngay.Value = New Date(2026, 12, 16)
                                     b.ttungay.Value = New Date(2026, 12, 10)
                                     b.Btieptuc.PerformClick()
                                 End Sub),
                     B("Chinh", Sub(f)
                                    Dim c = My.Forms.Chinh
                                    Assert.Equal("Biểu BCT-BÁO CÁO TÌNH HÌNH BẮT, TẠM GIỮ, TẠM GIAM VÀ XỬ LÝ TUẦN", c.tieudebieu.Text)
                                    Assert.Equal("VKSND tỉnh Hà Nam", c.Lcoquan.Text)
                                    Assert.Equal("Từ ngày 10/12/2026 đến ngày 16/12/2026", c.Lky.Text)
                                    c.Close()
                                End Sub))
                 ' The accepted dates go into the CT row of dsbieu, and _fdata now names the new
                 ' week's file.
                 Dim r = Doc(Chung, "select * from dsbieu where bieu='CT'").Rows(0)
                 Assert.Equal("10/12/2026", r("lanhdao2"))
                 Assert.Equal("16/12/2026", r("tlanhdao2"))
                 Assert.True(File.Exists("C:\tkh19\data\jalmetec16122026.f35"))
                 Assert.Contains("jalmetec16122026.f35", _fdata)
             End Sub)
    End Sub

    <Fact>
    Public Sub NgayKhongPhaiThuTuBiTuChoi()
        Chay(Sub()
                 Kichban(Sub() My.Forms.Chinh.Show(),
                     B("batdau", Sub(f)
                                     ' 15/12/2026 is a Tuesday, so Btieptuc refuses it and the
                                     ' step closes the form itself.
                                     My.Forms.batdau.tdenngay.Value = New Date(2026, 12, 15)
                                     My.Forms.batdau.Btieptuc.PerformClick()
                                     f.Close()
                                 End Sub))
                 Assert.Equal({"Xem lại ngày thống kê không phải thứ 4!"}, ThongBao)
                 ' The stored end date stays at the shipped 09/12/2026.
                 Assert.Equal("09/12/2026", Doc(Chung, "select tlanhdao2 from dsbieu").Rows(0)(0))
                 ' A refused date leaves no data file in the working folder.
                 Assert.Empty(Directory.GetFiles(".", "*data*"))
             End Sub)
    End Sub
End Class

''' <summary>
''' Restarting on the same week must keep the week file, and the file for sending is written both by
''' the copy menu item and on exit.
''' </summary>
Public Class TuanTests

    <Fact>
    Public Sub KhoiDongLaiCungTuanGiuTepVaCopyRaDeTruyen()
        Chay(Sub()
                 Khoidong()
                 ' A marker row shows whether the second Khoidong keeps or replaces the week file.
                 Ghi(Tuan, "insert into tonghop(dv,D1) values ('35',6)")
                 ' Disposing the forms makes Khoidong build new default instances, so batdau runs
                 ' again.
                 My.Forms.Chinh.Dispose()
                 My.Forms.batdau.Dispose()
                 Khoidong()
                 Assert.Equal(6L, Doc(Tuan, "select D1 from tonghop").Rows(0)(0))
                 ' A Kichban with no steps: the action only raises a message box, which the timer
                 ' records and closes.
                 Kichban(Sub() My.Forms.Chinh.CopyDữLiệuRaĐểTruyềnToolStripMenuItem.PerformClick())
                 Assert.Equal(File.ReadAllBytes(Tuan), File.ReadAllBytes("c:\tkh19\gui\jalmetec09122026.f35"))
                 ' The copy is deleted so the next check proves that Thoát writes it again.
                 File.Delete("c:\tkh19\gui\jalmetec09122026.f35")
                 Kichban(Sub() My.Forms.Chinh.ThoátToolStripMenuItem.PerformClick())
                 Assert.True(File.Exists("c:\tkh19\gui\jalmetec09122026.f35"))
                 Assert.Equal({"Đã thực hiện xong!", "Đã thực hiện xong copy để truyền!"}, ThongBao)
             End Sub)
    End Sub
End Class
