''' <summary>
''' Exercises the appendix entry forms fnhap03 and fnhap1617, which store one person record per row
''' in tables such as nv03, nv05, nv16 and nv17. The tests cover typing and saving, moving with
''' first, Previous, Forward and last, deleting, the law-code check with its tradl lookup, the list
''' panel with its filter, and the appendix reports in plbaocao. Dien and GhiLaiRoiXoa find controls
''' by name, so one helper serves either form. Bam gives each button the focus before clicking, as a
''' user would.
''' </summary>
Public Class PhuLucTests

    ' Fills the entry form's fields for one record.
    Private Shared Sub Dien(f As Form, dl As String, hoten As String)
        ' Find also searches nested containers. (0) takes the first match and throws if the form
        ' has no control of that name.
        Dim o = Function(ten As String) f.Controls.Find(ten, True)(0)
        o("Tdl").Text = dl
        o("solenh").Text = "12"
        ' Dates are set through the picker's Value and come back as dd/MM/yyyy text, for example
        ' 01/12/2026.
        CType(o("ngaylenh"), DateTimePicker).Value = New Date(2026, 12, 1)
        o("coquanlenh").Text = "CA Phủ Lý"
        o("hoten").Text = hoten
        o("sophechuan").Text = "3"
        CType(o("ngayphechuan"), DateTimePicker).Value = New Date(2026, 12, 2)
    End Sub

    <Fact>
    Public Sub PhuLuc05NhapTimSuaXoa()
        Chay(Sub()
                 Khoidong()
                 Dim thay As New List(Of String)
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem5.PerformClick(),
                     B("fnhap03", Sub(f)
                                      Dim n = My.Forms.fnhap03
                                      ' In this mode the form writes to nv05 and shows the tgiahan
                                      ' box.
                                      Assert.True(n.tgiahan.Visible)
                                      Dien(n, "173", "Lê Văn C")
                                      n.coquanphechuan.Text = "VKS Phủ Lý"
                                      n.lydo.Text = "Không đủ căn cứ"
                                      n.tgiahan.Text = "1"
                                      ' Bdongmoi keeps the record typed so far: C is saved here
                                      ' even though only Bghi is pressed after D.
                                      Bam(n.Bdongmoi)
                                      Dien(n, "168", "Phạm Thị D")
                                      n.tgiahan.Text = "2"
                                      Bam(n.Bghi)
                                      Bam(n.first)
                                      ' Ltendl shows the name found for code 173, and the date
                                      ' comes back as text.
                                      thay.Add(n.hoten.Text + "|" + n.Ltendl.Text + "|" + n.tgiahan.Text + "|" + n.ngaylenh.Text)
                                      Bam(n.Forward)
                                      thay.Add(n.hoten.Text + "|" + n.tgiahan.Text)
                                      n.hoten.Text = "Phạm Thị E"
                                      ' Saving after the edit renames D in place. first followed
                                      ' by Bxoa then deletes C.
                                      Bam(n.Bghi)
                                      Bam(n.first)
                                      Bam(n.Bxoa)
                                      thay.Add(n.hoten.Text)
                                      Bam(n.Bthoat)
                                  End Sub))
                 Assert.Equal({"Lê Văn C|Trộm cắp tài sản|1|01/12/2026", "Phạm Thị D|2", "Phạm Thị E"}, thay)
                 Dim t = Doc(Tuan, "select dv,dl,hoten,ngaylenh,ngayphechuan,giahanlan,lydo from nv05")
                 Assert.Equal(1, t.Rows.Count)
                 ' The one remaining row is the second record under its new name, with its count
                 ' of 2.
                 Assert.Equal({"35", "168", "Phạm Thị E", "01/12/2026", "02/12/2026", "2", ""}, t.Rows(0).ItemArray.Select(Function(x) x.ToString))
             End Sub)
    End Sub

    <Fact>
    Public Sub PhuLuc16NhapTimSuaXoa()
        Chay(Sub()
                 Khoidong()
                 Dim thay As New List(Of String)
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem8.PerformClick(),
                     B("fnhap1617", Sub(f)
                                        Dim n = My.Forms.fnhap1617
                                        ' In the nv16 mode lydo is hidden.
                                        Assert.False(n.lydo.Visible)
                                        Dien(n, "123", "Đỗ Văn G")
                                        Bam(n.Bghi)
                                        Bam(n.Bdongmoi)
                                        Dien(n, "249", "Vũ Văn H")
                                        Bam(n.Bghi)
                                        Bam(n.first)
                                        thay.Add(n.hoten.Text + "|" + n.Ltendl.Text)
                                        ' Changing solenh on the first record and pressing Bghi
                                        ' updates that row rather than adding one.
                                        n.solenh.Text = "99"
                                        Bam(n.Bghi)
                                        ' Deleting H with last then Bxoa goes back to the first
                                        ' record, which now shows the edited 99.
                                        Bam(n.last)
                                        Bam(n.Bxoa)
                                        thay.Add(n.hoten.Text + "|" + n.solenh.Text)
                                        f.Close()
                                    End Sub))
                 Assert.Equal({"Đỗ Văn G|Giết người", "Đỗ Văn G|99"}, thay)
                 Assert.Equal("Đỗ Văn G|99|123", String.Join("|", Doc(Tuan, "select hoten,solenh,dl from nv16").Rows(0).ItemArray))
                 ' After two saves and one delete, nv16 holds one row.
                 Assert.Equal(1, Doc(Tuan, "select * from nv16").Rows.Count)
             End Sub)
    End Sub

    ' Xóa goes back to the first record and navigation goes on from there; once the table is empty,
    ' what is typed next is a new record.
    <Fact>
    Public Sub PhuLuc03XoaCuoiRoiXoaHetVanNhapDuoc()
        Chay(Sub()
                 Khoidong()
                 Ghi(Tuan, "insert into nv03(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','173','A','01/12/2026','02/12/2026')",
                     "insert into nv03(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','168','B','01/12/2026','02/12/2026')")
                 Dim thay As New List(Of String)
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem1.PerformClick(),
                     B("fnhap03", Sub(f)
                                      Dim n = My.Forms.fnhap03
                                      ' Deleting B goes back to A. Forward from A, now the last
                                      ' record, gives the last-record message and A stays.
                                      Bam(n.last)
                                      Bam(n.Bxoa)
                                      Bam(n.Forward)
                                      thay.Add(n.hoten.Text)
                                      ' Deleting A empties nv03. The fields typed next and Bghi
                                      ' save a new row C.
                                      Bam(n.Bxoa)
                                      Dien(n, "173", "C")
                                      Bam(n.Bghi)
                                      f.Close()
                                  End Sub))
                 Assert.Equal({"A"}, thay)
                 ' Only the deletes and the end-of-list step raise messages; saving the new row
                 ' raises none.
                 Assert.Equal({"Một bản ghi đã bị xoá!", "Bản ghi cuối!", "Một bản ghi đã bị xoá!"}, ThongBao)
                 Assert.Equal("C", String.Join(",", Doc(Tuan, "select hoten from nv03").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString)))
             End Sub)
    End Sub

    ' After Ghi of a new record and after Xóa, < and > step from the record shown; Thêm then Thoát
    ' with nothing typed adds no record. On Mono, closing the form with the law-code box empty
    ' opens the lookup, which is closed with no choice.
    <Fact>
    Public Sub PhuLuc16DiChuyenSauGhiVaXoaThemRoiThoat()
        Chay(Sub()
                 Khoidong()
                 Ghi(Tuan, "insert into nv16(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','123','A','01/12/2026','02/12/2026')",
                     "insert into nv16(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','249','B','01/12/2026','02/12/2026')")
                 Dim thay As New List(Of String)
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem8.PerformClick(),
                     B("fnhap1617", Sub(f)
                                        Dim n = My.Forms.fnhap1617
                                        ' Bdongmoi with nothing typed, then C's fields and Bghi,
                                        ' adds C as a third row.
                                        Bam(n.Bdongmoi)
                                        Dien(n, "123", "C")
                                        Bam(n.Bghi)
                                        ' Previous from the just-saved C shows B, the record
                                        ' before it.
                                        Bam(n.Previous)
                                        thay.Add(n.hoten.Text)
                                        ' last is C. Deleting it goes back to A, and Forward steps
                                        ' to B.
                                        Bam(n.last)
                                        Bam(n.Bxoa)
                                        Bam(n.Forward)
                                        thay.Add(n.hoten.Text)
                                        ' Thêm then Thoát with empty fields opens the tradl
                                        ' lookup, which the next step closes without a choice.
                                        Bam(n.Bdongmoi)
                                        Bam(n.Bthoat)
                                    End Sub),
                     B("tradl", Sub(f) f.Close()))
                 Assert.Equal({"B", "B"}, thay)
                 Assert.Equal({"Một bản ghi đã bị xoá!"}, ThongBao)
                 ' Only A and B remain, in id order: C was deleted and the empty new record was
                 ' not saved.
                 Assert.Equal("A,B", String.Join(",", Doc(Tuan, "select hoten from nv16 order by id").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString)))
             End Sub)
    End Sub

    <Fact>
    Public Sub DieuLuatSaiBiTuChoiVaDeTrongThiTraCuu()
        Chay(Sub()
                 Khoidong()
                 Dim kq As New List(Of String)
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem1.PerformClick(),
                     B("fnhap03", Sub(f)
                                      ' A code not found fails validation, so ValidateChildren
                                      ' returns False and one message is shown.
                                      My.Forms.fnhap03.Tdl.Text = "555"
                                      kq.Add(f.ValidateChildren().ToString)
                                      ' An empty code opens tradl during validation, and the
                                      ' chosen row fills both Tdl and Ltendl.
                                      My.Forms.fnhap03.Tdl.Text = ""
                                      f.ValidateChildren()
                                      kq.Add(My.Forms.fnhap03.Tdl.Text + "|" + My.Forms.fnhap03.Ltendl.Text)
                                      f.Close()
                                  End Sub),
                     B("tradl", Sub(f)
                                    Dim t = My.Forms.tradl
                                    ' The grid reports four rows, and row 1 carries code 168.
                                    Assert.Equal(4, t.dluoi.Rows.Count)
                                    t.dluoi.CurrentCell = t.dluoi.Rows(1).Cells(0)
                                    t.Bchon.PerformClick()
                                End Sub))
                 Assert.Equal({"False", "168|Cướp tài sản"}, kq)
                 Assert.Equal({"Nhập không đúng điều luật!"}, ThongBao)
             End Sub)
    End Sub

    ' The list panel as a user runs it: Ghi lại on a chosen row, then Xóa, each followed by Quay lại,
    ' which goes to the grid's current row.
    Private Shared Sub GhiLaiRoiXoa(f As Form, dong As Integer, ten As String, thay As List(Of String))
        Dim nut = Function(t As String) CType(f.Controls.Find(t, True)(0), Button)
        Dim dluoi = CType(f.Controls.Find("dluoi", True)(0), DataGridView)
        ' With rows A, B, C and dong = 1: the save renames B to B2, and Quay lại shows A, the row
        ' current after saving. The delete then removes A, and Quay lại shows B2.
        Bam(nut("Bshowdata"))
        dluoi.CurrentCell = dluoi.Rows(dong).Cells(0)
        dluoi.Rows(dong).Cells("hoten").Value = ten
        Bam(nut("Button2"))
        ' bthungt returns to the record at the grid's current row, which is then read from hoten.
        Bam(nut("bthungt"))
        thay.Add(f.Controls.Find("hoten", True)(0).Text)
        Bam(nut("Bshowdata"))
        ' Button3 deletes the grid's current row, and not necessarily the one just renamed.
        Bam(nut("Button3"))
        Bam(nut("bthungt"))
        thay.Add(f.Controls.Find("hoten", True)(0).Text)
    End Sub

    ' Then Lọc, and Quay lại from the filtered grid finds the record by its id.
    <Fact>
    Public Sub DanhSachLocGhiLaiVaXoa()
        Chay(Sub()
                 Khoidong()
                 Ghi(Tuan, "insert into nv03(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','173','A','01/12/2026','02/12/2026')",
                     "insert into nv03(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','168','B','01/12/2026','02/12/2026')",
                     "insert into nv03(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','173','C','01/12/2026','02/12/2026')")
                 Dim thay As New List(Of String)
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem1.PerformClick(),
                     B("fnhap03", Sub(f)
                                      Dim n = My.Forms.fnhap03
                                      ' With A, B and C stored, this renames B to B2 and deletes
                                      ' A, so thay gets A then B2.
                                      GhiLaiRoiXoa(n, 1, "B2", thay)
                                      Bam(n.Bshowdata)
                                      ' Only C carries 173 once A is gone, so the filtered grid
                                      ' has one row, and Quay lại finds C by id.
                                      n.ldong.Text = "173"
                                      Bam(n.Button1)
                                      thay.Add(n.dluoi.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow).ToString)
                                      Bam(n.bthungt)
                                      thay.Add(n.hoten.Text)
                                      ' A filter that leaves no row: Quay lại keeps the record.
                                      Bam(n.Bshowdata)
                                      ' thung.Visible is read after Quay lại to show that the
                                      ' panel has closed even with nothing to go to.
                                      n.ldong.Text = "999"
                                      Bam(n.Button1)
                                      Bam(n.bthungt)
                                      thay.Add(n.hoten.Text + "|" + n.thung.Visible.ToString)
                                      f.Close()
                                  End Sub))
                 Assert.Equal({"A", "B2", "1", "C", "C|False"}, thay)
                 ' Saving and deleting from the list give their own texts, which differ from the
                 ' form's Xóa message.
                 Assert.Equal({"Một bản ghi đã được cập nhật!", "Một bản ghi đã xóa!"}, ThongBao)
                 Assert.Equal("B2|168,C|173", String.Join(",", Doc(Tuan, "select hoten,dl from nv03 order by id").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString + "|" + r(1).ToString)))
             End Sub)
    End Sub

    ' fnhap1617's panel on the same path, then after the form's own Xóa and when it is opened again.
    <Fact>
    Public Sub PhuLuc16DanhSachGhiLaiXoaVaMoLai()
        Chay(Sub()
                 Khoidong()
                 Ghi(Tuan, "insert into nv17(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','123','K','01/12/2026','02/12/2026')",
                     "insert into nv17(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','249','L','01/12/2026','02/12/2026')",
                     "insert into nv17(dv,dl,hoten,ngaylenh,ngayphechuan) values ('35','123','M','01/12/2026','02/12/2026')")
                 Dim thay As New List(Of String)
                 ' danhsach opens the list, records how many rows it shows, then returns with Quay
                 ' lại and records the name.
                 Dim danhsach = Sub(n As fnhap1617)
                                    Bam(n.Bshowdata)
                                    thay.Add(n.dluoi.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow).ToString)
                                    Bam(n.bthungt)
                                    thay.Add(n.hoten.Text)
                                End Sub
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem7.PerformClick(),
                     B("fnhap1617", Sub(f)
                                        Dim n = My.Forms.fnhap1617
                                        ' With K, L, M and dong = 2: M becomes M2, and the list's
                                        ' delete removes K, leaving L shown.
                                        GhiLaiRoiXoa(n, 2, "M2", thay)
                                        ' The form's own Bxoa then deletes L, the record shown, so
                                        ' only M2 remains.
                                        Bam(n.Bxoa)
                                        danhsach(n)
                                        Bam(n.Bthoat)
                                    End Sub))
                 ' Reopening the form must show the same single row, so the delete was written to
                 ' the file.
                 Kichban(Sub() My.Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem7.PerformClick(),
                     B("fnhap1617", Sub(f)
                                        danhsach(My.Forms.fnhap1617)
                                        f.Close()
                                    End Sub))
                 Assert.Equal({"K", "L", "1", "M2", "1", "M2"}, thay)
                 Assert.Equal("M2", Doc(Tuan, "select hoten from nv17").Rows(0)(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub BaoCaoPhuLucHienDieuLuatTheoMau()
        Chay(Sub()
                 Khoidong()
                 ' One nv03 row and one nv17 row, each with a law code that the report turns into
                 ' a name.
                 Ghi(Tuan, "insert into nv03(dv,dl,hoten) values ('35','173','Lê Văn C')", "insert into nv17(dv,dl,hoten,ngaylenh,lydo) values ('35','123','Ngô Văn K','05/12/2026','Bệnh')")
                 Dim hien As New List(Of String)
                 ' Button1 builds the report. Each run keeps the definition path and the viewer's
                 ' text.
                 Dim bao = Sub(f As Form)
                               My.Forms.plbaocao.Button1.PerformClick()
                               hien.Add(My.Forms.plbaocao.ReportViewer1.LocalReport.ReportPath + vbLf + My.Forms.plbaocao.ReportViewer1.Controls(0).Text)
                               f.Close()
                           End Sub
                 ' Three menu items open plbaocao. The first and third use pl03.rdlc with
                 ' different headings, and the second uses pl1617.rdlc.
                 Kichban(Sub() My.Forms.Chinh.BáoCáoTổngHợpToolStripMenuItem.PerformClick(), B("plbaocao", bao))
                 Kichban(Sub() My.Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem6.PerformClick(), B("plbaocao", bao))
                 Kichban(Sub() My.Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem4.PerformClick(), B("plbaocao", bao))
                 Assert.StartsWith("C:\tkh19\\jalmetec\pl03.rdlc", hien(0))
                 Assert.Contains("lenh: Lệnh bắt khẩn cấp", hien(0))
                 ' Columns left empty appear as blank cells between " | " separators.
                 Assert.Contains("35 | 173 | Trộm cắp tài sản |  |  |  | Lê Văn C", hien(0))
                 Assert.StartsWith("C:\tkh19\\jalmetec\pl1617.rdlc", hien(1))
                 Assert.Contains("tieude: DANH SÁCH CÁC TRƯỜNG HỢP CHẾT KHI BỊ TẠM GIỮ, TẠM GIAM", hien(1))
                 Assert.Contains("35 | 123 | Giết người |  | 05/12/2026 |  | Ngô Văn K |  |  |  | Bệnh", hien(1))
                 Assert.StartsWith("C:\tkh19\\jalmetec\pl03.rdlc", hien(2))
                 Assert.Contains("masobieu: Mẫu 05/TKLN", hien(2))
             End Sub)
    End Sub
End Class
