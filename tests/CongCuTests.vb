Imports System.IO.Compression

''' <summary>
''' Drives the main window's tools end to end: receiving unit files from a folder and summing them
''' into the report, the period query over monthly files with its Excel export and unit lookup, and
''' the backup and unit-list screens. The helper subs build input files through Ghi, which opens
''' them with SQLite. Kichban answers each dialog as it opens. The asserts read back Tuan, Chung and
''' the texts kept in ThongBao. Every test calls Khoidong first so the week file and Chinh exist.
''' </summary>
Public Class CongCuTests

    ' A unit's week file as "Copy dữ liệu ra để truyền" names it, with figures D1..D42 = i * he.
    Private Shared Sub TepDonVi(dv As String, he As Integer)
        ' The name is the week file's name with the unit code after ".f". The copied jalmetec.mdb
        ' supplies its tables, including nv18, which a later test drops.
        Dim tep = "c:\tkh19\gui\jalmetec09122026.f" + dv
        File.Copy("C:\tkh19\chung\jalmetec.mdb", tep, True)
        ' With he = 2 the row has D1 = 2 up to D42 = 84. dv is written as 'x', so the code found
        ' later as 3501 or 3502 must come from the file name.
        Ghi(tep, "insert into tonghop(dv," + String.Join(",", Enumerable.Range(1, 42).Select(Function(i) "D" & i)) + ") values ('x'," + String.Join(",", Enumerable.Range(1, 42).Select(Function(i) i * he)) + ")",
            "insert into nv03(dv,dl,hoten) values ('x','173','Người " + dv + "')")
    End Sub

    <Fact>
    Public Sub NhanDuLieuHaiDonViRoiTongHopDu42ChiTieu()
        Chay(Sub()
                 Khoidong()
                 TepDonVi("3501", 1)
                 TepDonVi("3502", 2)
                 Dim c = My.Forms.Chinh
                 ' The item must hang under the HệThống menu, not only exist on the form.
                 Assert.Contains(c.NhậnDữLiệuToolStripMenuItem, c.HệThốngToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem))
                 ' Receiving twice from the same folder must not double anything: the later
                 ' queries still see one row per unit.
                 For lan = 1 To 2
                     Kichban(Sub() c.NhậnDữLiệuToolStripMenuItem.PerformClick(),
                         B("nhandulieu", Sub(f)
                                             My.Forms.nhandulieu.TextBox1.Text = "c:\tkh19\gui"
                                             My.Forms.nhandulieu.Bthuchien.PerformClick()
                                             f.Close()
                                         End Sub))
                 Next
                 Assert.Equal({"Đã nhận xong dữ liệu!", "Đã nhận xong dữ liệu!"}, ThongBao)
                 ' D42 is 42 * he: 42 for 3501 and 84 for 3502.
                 Assert.Equal("3501:42,3502:84", String.Join(",", Doc(Tuan, "select dv,D42 from tonghop order by dv").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString + ":" + r(1).ToString)))
                 Assert.Equal("3501|Người 3501,3502|Người 3502", String.Join(",", Doc(Tuan, "select dv,hoten from nv03 order by dv").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString + "|" + r(1).ToString)))
                 Kichban(Sub() c.TổngHợpBáoCáoToolStripMenuItem.PerformClick(),
                     B("baocao", Sub(f)
                                     My.Forms.baocao.Button1.PerformClick()
                                     f.Close()
                                 End Sub))
                 ' The report adds the units together: row 42 of nenCT is 42 + 84 = 126.
                 Assert.Equal(126L, Doc(Chung, "select solieu from nenCT where madong=42").Rows(0)(0))
             End Sub)
    End Sub

    ' A unit whose file lacks a table: its error is shown, it keeps the data it had, and the run does
    ' not end as a success; the other unit goes in.
    <Fact>
    Public Sub NhanDuLieuTepThieuBangThiDonViGiuDuLieuCu()
        Chay(Sub()
                 Khoidong()
                 TepDonVi("3501", 1)
                 TepDonVi("3502", 2)
                 ' Without nv18 the receive for 3502 fails partway through its tables.
                 Ghi("c:\tkh19\gui\jalmetec09122026.f3502", "drop table nv18")
                 ' Old rows for 3502 are seeded so the test can show they survive the failed
                 ' receive.
                 Ghi(Tuan, "insert into tonghop(dv,D42) values ('3502',7)", "insert into nv03(dv,hoten) values ('3502','Cũ')")
                 Kichban(Sub() My.Forms.Chinh.NhậnDữLiệuToolStripMenuItem.PerformClick(),
                     B("nhandulieu", Sub(f)
                                         My.Forms.nhandulieu.TextBox1.Text = "c:\tkh19\gui"
                                         My.Forms.nhandulieu.Bthuchien.PerformClick()
                                         f.Close()
                                     End Sub))
                 ' Assert.Single shows that the error is the only message and that no success
                 ' message follows it.
                 Assert.StartsWith("Đơn vị 3502 chưa nhận được dữ liệu: ", Assert.Single(ThongBao))
                 Assert.Contains("nv18", ThongBao(0))
                 ' 3501's new figure goes in while 3502 keeps its old 7 and its old name.
                 Assert.Equal("3501:42,3502:7", String.Join(",", Doc(Tuan, "select dv,D42 from tonghop order by dv").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString + ":" + r(1).ToString)))
                 Assert.Equal("3501|Người 3501,3502|Cũ", String.Join(",", Doc(Tuan, "select dv,hoten from nv03 order by dv").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString + "|" + r(1).ToString)))
             End Sub)
    End Sub

    ' A month's file of the period store, as khaithac reads it.
    Private Shared Sub TepThang(thang As String, ParamArray dong() As String)
        ' The period 11/2019 to 12/2019 reads files "1119" and "1219": month then two-digit year,
        ' with extension .t35.
        Dim tep = "C:\tkh19\data\BCT" + thang + ".t35"
        ' Each month's tdata has dv plus integers d1..d42. The rows below set only dv and d1,
        ' which are passed as raw SQL values.
        Ghi(tep, "create table tdata (dv TEXT," + String.Join(",", Enumerable.Range(1, 42).Select(Function(i) "d" & i & " INTEGER")) + ")")
        For Each d In dong
            Ghi(tep, "insert into tdata(dv,d1) values (" + d + ")")
        Next
    End Sub

    <Fact>
    Public Sub KhaiThacCongDonTheoDonViVaRaExcel()
        Chay(Sub()
                 Khoidong()
                 ' 3501 has 1 in November and 2 in December, and 3502 has 5 in December. The
                 ' cumulative d1 is therefore 3 and 5, and the total is 8.
                 TepThang("1119", "'3501',1")
                 TepThang("1219", "'3501',2", "'3502',5")
                 Dim hien As String = ""
                 Dim luoi As String = ""
                 Dim ky = Sub(k As khaithac)
                              k.Ttuthang.Text = "11"
                              k.Ttunam.Text = "2019"
                              k.Tdenthang.Text = "12"
                              k.Tdennam.Text = "2019"
                          End Sub
                 Kichban(Sub() My.Forms.Chinh.KhaiThácDữLiệuToolStripMenuItem.PerformClick(),
                     B("khaithac", Sub(f)
                                       Dim k = My.Forms.khaithac
                                       ky(k)
                                       k.Bthuchien.PerformClick()
                                       ' Bthuchien renders the summary, and its text is taken from
                                       ' the viewer's first child control. Button2 then fills
                                       ' dluoi with per-unit totals.
                                       hien = k.ReportViewer1.Controls(0).Text
                                       k.Button2.PerformClick()
                                       luoi = String.Join(",", k.dluoi.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value.ToString + "|" + r.Cells(1).Value.ToString + "|" + r.Cells(2).Value.ToString))
                                       ' Each Button1 click opens the name prompt, and both steps
                                       ' type "ketqua". The second save is refused because the
                                       ' file now exists, which explains the middle message.
                                       k.Button1.PerformClick()
                                       k.Button1.PerformClick()
                                       f.Close()
                                   End Sub),
                     B("Chuyển dữ liệu ra File Excel theo đơn vị", AddressOf GoTenExcel),
                     B("Chuyển dữ liệu ra File Excel theo đơn vị", AddressOf GoTenExcel))
                 Assert.Contains("thoigian: Từ tháng 11/2019 đến tháng 12/2019", hien)
                 Assert.Contains("capbaocao: Cộng dồn", hien)
                 Assert.Contains("1 | Tổng số người bị bắt, tạm giữ | 8", hien)
                 ' 3501's 3 is 1 + 2 across both months, and each unit is shown with its name from
                 ' the lookup table.
                 Assert.Equal("3501|VKSND thành phố Phủ Lý|3,3502|VKSND thị xã Duy Tiên|5", luoi)
                 Assert.Equal({"Đã thực hiện xong!", "Tên file không hợp lệ hoặc đã tồn tại!", "Đã thực hiện xong!"}, ThongBao)
                 ' An .xlsx is a zip archive: the sheet name is in workbook.xml, and the unit name
                 ' must appear somewhere under xl/.
                 Using zip = ZipFile.OpenRead("ketqua.xlsx")
                     Assert.Contains("name=""tonghop""", New StreamReader(zip.GetEntry("xl/workbook.xml").Open()).ReadToEnd())
                     Dim chu = String.Join("", zip.Entries.Where(Function(e) e.FullName.StartsWith("xl/")).Select(Function(e) New StreamReader(e.Open()).ReadToEnd()))
                     Assert.Contains("VKSND thị xã Duy Tiên", chu)
                 End Using
             End Sub)
    End Sub

    ''' <summary>
    ''' Answers the name prompt by filling its first text box and pressing the button whose text is
    ''' OK.
    ''' </summary>
    Private Shared Sub GoTenExcel(f As Form)
        f.Controls.OfType(Of TextBox)().First().Text = "ketqua"
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
    End Sub

    <Fact>
    Public Sub KhaiThacMotDonViChonQuaTraCuuVaTuChoiKyTruoc2019()
        Chay(Sub()
                 Khoidong()
                 ' Only December holds data, so a one-month period gives 3502 its 5 directly.
                 TepThang("1219", "'3501',2", "'3502',5")
                 Dim hien As String = ""
                 Kichban(Sub() My.Forms.Chinh.KhaiThácDữLiệuToolStripMenuItem.PerformClick(),
                     B("khaithac", Sub(f)
                                       Dim k = My.Forms.khaithac
                                       k.Ttuthang.Text = "12"
                                       k.Tdenthang.Text = "12"
                                       k.Ttunam.Text = "2019"
                                       k.Tdennam.Text = "2019"
                                       ' The first Bthuchien runs before any unit is chosen.
                                       ' Bkhaithac blocks on tracuu until its queued step picks a
                                       ' row, and the second Bthuchien then reports that unit
                                       ' alone.
                                       k.Bthuchien.PerformClick()
                                       k.Bkhaithac.PerformClick()
                                       k.Bthuchien.PerformClick()
                                       hien = k.ReportViewer1.Controls(0).Text
                                       ' A start year of 2018 makes Bthuchien refuse the period,
                                       ' which produces the only message in ThongBao.
                                       k.Ttunam.Text = "2018"
                                       k.Bthuchien.PerformClick()
                                       f.Close()
                                   End Sub),
                     B("tracuu", Sub(f)
                                     Dim t = My.Forms.tracuu
                                     ' The lookup lists both units in code order with their names.
                                     Assert.Equal("3501|VKSND thành phố Phủ Lý,3502|VKSND thị xã Duy Tiên", String.Join(",", t.dluoi.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString + "|" + r.Cells(1).Value.ToString)))
                                     ' Row 1 is 3502, and Bchon returns it to Tdonvi.
                                     t.dluoi.CurrentCell = t.dluoi.Rows(1).Cells(0)
                                     t.Bchon.PerformClick()
                                 End Sub))
                 Assert.Equal("3502", My.Forms.khaithac.Tdonvi.Text)
                 Assert.Contains("capbaocao: Đơn vị 3502", hien)
                 Assert.Contains("1 | Tổng số người bị bắt, tạm giữ | 5", hien)
                 Assert.Equal({"Xem lại kỳ thống kê!- Kết quả sẽ không chính xác"}, ThongBao)
             End Sub)
    End Sub

    <Fact>
    Public Sub SaoLuuChepTepTuanVaDanhSachDonVi()
        Chay(Sub()
                 Khoidong()
                 ' The rows are inserted out of order, so the list below shows sorting by code.
                 Ghi(Tuan, "insert into tonghop(dv) values ('3502')", "insert into tonghop(dv) values ('3501')")
                 Kichban(Sub() My.Forms.Chinh.SaoLưuDữLiệuToolStripMenuItem.PerformClick(),
                     B("saoluu", Sub(f)
                                     My.Forms.saoluu.TextBox1.Text = "c:\tkh19\saoluu"
                                     My.Forms.saoluu.Bthuchien.PerformClick()
                                     f.Close()
                                 End Sub))
                 ' The backup is a byte-for-byte copy of the week file under its own name.
                 Assert.Equal(File.ReadAllBytes(Tuan), File.ReadAllBytes("c:\tkh19\saoluu\jalmetec09122026.f35"))
                 Assert.Equal({"Đã sao lưu xong!"}, ThongBao)
                 Dim ds As String = ""
                 Kichban(Sub() My.Forms.Chinh.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.PerformClick(),
                     B("donvibc", Sub(f)
                                      ds = String.Join(",", My.Forms.donvibc.dluoi.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString + "|" + r.Cells(1).Value.ToString))
                                      My.Forms.donvibc.Bthoat.PerformClick()
                                  End Sub))
                 ' Each unit with a row in tonghop is listed once with its name.
                 Assert.Equal("3501|VKSND thành phố Phủ Lý,3502|VKSND thị xã Duy Tiên", ds)
             End Sub)
    End Sub
End Class
