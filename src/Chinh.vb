''' <summary>
''' Acts as the main window that sends the user to data-entry, checking, reporting, backup and
''' transfer screens. Each menu handler first writes shared module-level values such as _bang,
''' _tenbieu, _masobieu, _lenh and _khonglenh, and then opens a form modally, so those values are
''' always assigned before ShowDialog is called. The list handlers come in pairs keyed by the same
''' _bang value: one opens an entry form (fnhap03 or fnhap1617), and the other sets
''' plbaocao.FileName to a report definition before showing it. Both the exit handler and the copy
''' menu copy the current period's data file into c:\tkh19\gui\.
''' </summary>
Public Class Chinh

    Private Sub Chinh_Load(sender As Object, e As EventArgs) Handles MyBase.Load

       
        Me.Text = "Hệ thống phần mềm thống kê 2019"
        ' ShowDialog blocks until batdau closes, so the label below reads _tgthongke only after
        ' that dialog has finished and shows whatever value it left there.
        batdau.ShowDialog()
        Lky.Text = _tgthongke
    End Sub

    ''' <summary>
    ''' Exiting always copies the current period's data file out for sending first. It builds the
    ''' same path as CopyDữLiệuRaĐểTruyềnToolStripMenuItem_Click, so the two must be kept in step
    ''' if the naming changes.
    ''' </summary>
    Private Sub ThoátToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThoátToolStripMenuItem.Click
        Dim tengoc As String
        ' The file name is "jalmetec" plus the end date with its slashes removed. For example, _denngay
        ' "dd/mm/yyyy" gives "jalmetecddmmyyyy", and the extension ".f" & _xdonvi is added at the copy
        ' step.
        tengoc = "jalmetec" & _denngay.Replace("/", "").Trim
        ' CreateDirectory would also succeed on a folder that already exists; this check just
        ' skips the call when the send folder is already present.
        If System.IO.Directory.Exists("c:\tkh19\gui\") = False Then
            Call System.IO.Directory.CreateDirectory("c:\tkh19\gui\")
        End If
        ' Overwrite is True, so an earlier copy for the same period and unit is replaced.
        ' File.Copy raises an exception when the source under _thumuc & "data\" is missing, and
        ' nothing here catches it, so the message and Application.Exit below run only after a
        ' successful copy.
        Call System.IO.File.Copy(_thumuc & "data\" & tengoc & ".f" & _xdonvi, "c:\tkh19\gui\" & tengoc & ".f" & _xdonvi, True)
        MsgBox("Đã thực hiện xong copy để truyền!")
        ' Exit comes last so that closing the program always follows the copy step.
        Application.Exit()
    End Sub


    Private Sub CậpNhậtDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem.Click
        ' _bang is set to "tonghop" before nhap opens; the checking, summary report and
        ' record-edit handlers below use the same value.
        _bang = "tonghop"
        nhap.ShowDialog()
    End Sub

    Private Sub KiểmTraDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KiểmTraDữLiệuToolStripMenuItem.Click
        _bang = "tonghop"
        kiemtra.ShowDialog()
    End Sub


    Private Sub tieudebieu_Click(sender As Object, e As EventArgs) Handles tieudebieu.Click

    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem.Click
        _bang = "tonghop"
        ' The weekly report title is placed in _tenbieu before baocao is shown, alongside the
        ' "tonghop" selection.
        _tenbieu = "BÁO CÁO TÌNH HÌNH BẮT, TẠM GIỮ, TẠM GIAM VÀ XỬ LÝ TUẦN"
        baocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        _bang = "hdata"
        nhap.ShowDialog()
    End Sub

    Private Sub KiểmTraDữLiệuToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        _bang = "hdata"
        kiemtra.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        _bang = "hdata"
        baocao.ShowDialog()
    End Sub

    Private Sub InBáoCáoTổngHợpToolStripMenuItem_Click(sender As Object, e As EventArgs)
        _bang = "vhaicap"
        baocao.ShowDialog()
    End Sub

    Private Sub InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Click
        donvibc.ShowDialog()
    End Sub


    Private Sub CopyDữLiệuRaĐểTruyềnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyDữLiệuRaĐểTruyềnToolStripMenuItem.Click
        Dim tengoc As String
        ' Trim runs after Replace, so surrounding spaces are dropped too. For example, a _denngay
        ' of " 1/2/3 " gives "jalmetec123", and with _xdonvi = "x" the copied file is
        ' "jalmetec123.fx".
        tengoc = "jalmetec" & _denngay.Replace("/", "").Trim
        If System.IO.Directory.Exists("c:\tkh19\gui\") = False Then
            Call System.IO.Directory.CreateDirectory("c:\tkh19\gui\")
        End If
        ' This uses the same source, destination and overwrite behaviour as the exit handler, but
        ' the application keeps running after the message.
        Call System.IO.File.Copy(_thumuc & "data\" & tengoc & ".f" & _xdonvi, "c:\tkh19\gui\" & tengoc & ".f" & _xdonvi, True)
        MsgBox("Đã thực hiện xong!")
    End Sub

    Private Sub KhaiThácDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KhaiThácDữLiệuToolStripMenuItem.Click
        khaithac.ShowDialog()
    End Sub

    Private Sub SaoLưuDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaoLưuDữLiệuToolStripMenuItem.Click
        saoluu.ShowDialog()
    End Sub

    Private Sub NhậnDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NhậnDữLiệuToolStripMenuItem.Click
        nhandulieu.ShowDialog()
    End Sub

    Private Sub SửaDữLiệuTừngBảnGhiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SửaDữLiệuTừngBảnGhiToolStripMenuItem.Click
        ' Record-by-record editing in fsua also works on "tonghop".
        _bang = "tonghop"
        fsua.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem1.Click
        ' fnhap03 is shared by the nv03, nv04, ln04, nv06, nv05, ln05 and nv18 lists, so _bang,
        ' _tenbieu and _masobieu are all reassigned on every call to switch the form to the right
        ' list. The entry handlers leave _lenh and _khonglenh as they were.
        _bang = "nv03"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN LỆNH BẮT KHẨN CẤP"
        _masobieu = "Mẫu 03/TKNV"
        fnhap03.ShowDialog()
    End Sub
    Private Sub BáoCáoTổngHợpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BáoCáoTổngHợpToolStripMenuItem.Click
        ' _lenh and _khonglenh hold the two order-related texts that differ between lists, while
        ' all seven of the fnhap03 lists share the same pl03.rdlc report definition.
        _bang = "nv03"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN LỆNH BẮT KHẨN CẤP"
        _lenh = "Lệnh bắt khẩn cấp"
        _khonglenh = "QĐ không phê chuẩn lệnh bắt"
        _masobieu = "Mẫu 03/TKNV"
        plbaocao.FileName = "\jalmetec\pl03.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem2.Click
        _bang = "nv04"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS HUỶ BỎ QUYẾT ĐỊNH TẠM GIỮ"
        _masobieu = "Mẫu 04/TKNV"
        fnhap03.ShowDialog()
    End Sub

    Private Sub BáoCáoTổngHợpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BáoCáoTổngHợpToolStripMenuItem1.Click

        ' Same pattern as the nv03 report; only the list key, title, both texts and the form code
        ' change.
        _bang = "nv04"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS HUỶ BỎ QUYẾT ĐỊNH TẠM GIỮ"
        _lenh = "Quyết định tạm giữ"
        _khonglenh = "QĐ huỷ bỏ quyết định tạm giữ"
        _masobieu = "Mẫu 04/TKNV"
        plbaocao.FileName = "\jalmetec\pl03.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem3.Click
        ' ln04 and ln05 carry "TKLN" form codes in _masobieu while the nv lists carry "TKNV"; the
        ' handlers treat both groups the same way otherwise.
        _bang = "ln04"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN LỆNH BẮT TẠM GIAM"
        _masobieu = "Mẫu 04/TKLN"
        fnhap03.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem1.Click
        _bang = "ln04"
        _masobieu = "Mẫu 04/TKLN"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN LỆNH BẮT TẠM GIAM"
        _lenh = "Lệnh bắt tạm giam"
        _khonglenh = "QĐ không phê chuẩn lệnh bắt tạm giam"
        plbaocao.FileName = "\jalmetec\pl03.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem4.Click
        _bang = "nv06"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS HUỶ BIỆN PHÁP TẠM GIAM"
        _masobieu = "Mẫu 06/TKNV"
        fnhap03.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem2.Click
        _bang = "nv06"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS HUỶ BIỆN PHÁP TẠM GIAM"
        _lenh = "Lệnh tạm giam hoặc lệnh bắt tạm giam"
        _khonglenh = "QĐ huỷ bỏ biện pháp tạm giam"
        plbaocao.FileName = "\jalmetec\pl03.rdlc"
        ' FileName is set before _masobieu here, unlike the other report handlers; the order has
        ' no effect because both are assigned before ShowDialog.
        _masobieu = "Mẫu 06/TKNV"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem5.Click
        _bang = "nv05"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN QĐ GIA HẠN TẠM GIỮ"
        _masobieu = "Mẫu 05/TKNV"
        fnhap03.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem3.Click
        _bang = "nv05"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN QĐ GIA HẠN TẠM GIỮ"
        _lenh = "Quyết định gia hạn tạm giữ"
        _khonglenh = "QĐ không gia hạn tạm giữ"
        _masobieu = "Mẫu 05/TKNV"
        plbaocao.FileName = "\jalmetec\pl03.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem6.Click
        _bang = "ln05"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN LỆNH TẠM GIAM"
        _masobieu = "Mẫu 05/TKLN"
        fnhap03.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem4.Click
        ' Like its entry handler above, this report uses the ln05 key and the "Mẫu 05/TKLN" code,
        ' so the pair matches.
        _bang = "ln05"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN LỆNH TẠM GIAM"
        _lenh = "Lệnh tạm giam"
        _khonglenh = "QĐ không phê chuẩn Lệnh tạm giam"
        _masobieu = "Mẫu 05/TKLN"
        plbaocao.FileName = "\jalmetec\pl03.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLliệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLliệuToolStripMenuItem.Click
        _bang = "nv18"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS TRẢ TỰ DO THEO K1 Đ28 LUẬT TCVKSND KHI BỊ TẠM GIỮ, TẠM GIAM"
        _masobieu = "Mẫu 18/TKNV"
        fnhap03.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem5.Click
        ' The nv18 title is long and is passed unchanged through _tenbieu to the report form.
        _bang = "nv18"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP VKS TRẢ TỰ DO THEO K1 Đ28 LUẬT TCVKSND KHI BỊ TẠM GIỮ, TẠM GIAM"
        _lenh = "Quyết định tạm giữ, tạm giam"
        _khonglenh = "QĐ trả tự do cho người bị tạm giữ, tạm giam"
        _masobieu = "Mẫu 18/TKNV"
        plbaocao.FileName = "\jalmetec\pl03.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem7.Click
        ' Deaths (nv17) and escapes (nv16) use a separate pair of forms: fnhap1617 for entry and
        ' pl1617.rdlc for the report.
        _bang = "nv17"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP CHẾT KHI BỊ TẠM GIỮ, TẠM GIAM"
        _masobieu = "Mẫu 17/TKNV"
        fnhap1617.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem6.Click
        _bang = "nv17"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP CHẾT KHI BỊ TẠM GIỮ, TẠM GIAM"
        ' For the nv17 and nv16 reports, _lenh holds a date caption (date of death or of escape)
        ' instead of an order name, and _khonglenh is given the same text as nv18's report.
        _lenh = "Ngày tháng năm chết"
        _khonglenh = "QĐ trả tự do cho người bị tạm giữ, tạm giam"
        _masobieu = "Mẫu 17/TKNV"
        plbaocao.FileName = "\jalmetec\pl1617.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem7.Click
        ' The nv16 report handler appears before its entry handler here. Both set _bang, _tenbieu
        ' and _masobieu to matching values, so the pair stays consistent.
        _bang = "nv16"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP TRỐN KHI BỊ TẠM GIỮ, TẠM GIAM"
        _lenh = "Ngày tháng năm trốn"
        _khonglenh = "QĐ trả tự do cho người bị tạm giữ, tạm giam"
        _masobieu = "Mẫu 16/TKNV"
        plbaocao.FileName = "\jalmetec\pl1617.rdlc"
        plbaocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem8.Click
        ' Entry for escapes mirrors the nv17 entry handler, changing only the key, title and form
        ' code.
        _bang = "nv16"
        _tenbieu = "DANH SÁCH CÁC TRƯỜNG HỢP TRỐN KHI BỊ TẠM GIỮ, TẠM GIAM"
        _masobieu = "Mẫu 16/TKNV"
        fnhap1617.ShowDialog()
    End Sub

End Class
