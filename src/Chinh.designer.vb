<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Chinh
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CấpTỉnhToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.KiểmTraDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SửaDữLiệuTừngBảnGhiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanhSáchCácPhụLụcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BáoCáoTổngHợpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BáoCáoTổngHợpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLliệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HệThốngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyDữLiệuRaĐểTruyềnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaoLưuDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NhậnDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KhaiThácDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThoátToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tieudebieu = New System.Windows.Forms.Label()
        Me.Lcoquan = New System.Windows.Forms.Label()
        Me.Lky = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CấpTỉnhToolStripMenuItem, Me.DanhSáchCácPhụLụcToolStripMenuItem, Me.HệThốngToolStripMenuItem, Me.ThoátToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(859, 28)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CấpTỉnhToolStripMenuItem
        '
        Me.CấpTỉnhToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem, Me.ToolStripSeparator1, Me.KiểmTraDữLiệuToolStripMenuItem, Me.SửaDữLiệuTừngBảnGhiToolStripMenuItem, Me.TổngHợpBáoCáoToolStripMenuItem})
        Me.CấpTỉnhToolStripMenuItem.Name = "CấpTỉnhToolStripMenuItem"
        Me.CấpTỉnhToolStripMenuItem.Size = New System.Drawing.Size(140, 24)
        Me.CấpTỉnhToolStripMenuItem.Text = "Báo cáo tổng hợp"
        '
        'CậpNhậtDữLiệuToolStripMenuItem
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem.Name = "CậpNhậtDữLiệuToolStripMenuItem"
        Me.CậpNhậtDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem.Text = "Cập nhật dữ liệu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(245, 6)
        '
        'KiểmTraDữLiệuToolStripMenuItem
        '
        Me.KiểmTraDữLiệuToolStripMenuItem.Name = "KiểmTraDữLiệuToolStripMenuItem"
        Me.KiểmTraDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.KiểmTraDữLiệuToolStripMenuItem.Text = "Kiểm tra dữ liệu"
        '
        'SửaDữLiệuTừngBảnGhiToolStripMenuItem
        '
        Me.SửaDữLiệuTừngBảnGhiToolStripMenuItem.Name = "SửaDữLiệuTừngBảnGhiToolStripMenuItem"
        Me.SửaDữLiệuTừngBảnGhiToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.SửaDữLiệuTừngBảnGhiToolStripMenuItem.Text = "Sửa dữ liệu từng bản ghi"
        '
        'TổngHợpBáoCáoToolStripMenuItem
        '
        Me.TổngHợpBáoCáoToolStripMenuItem.Name = "TổngHợpBáoCáoToolStripMenuItem"
        Me.TổngHợpBáoCáoToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem.Text = "Tổng hợp báo cáo"
        '
        'DanhSáchCácPhụLụcToolStripMenuItem
        '
        Me.DanhSáchCácPhụLụcToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem, Me.DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem, Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem, Me.DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem, Me.ToolStripSeparator3, Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem, Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem, Me.ToolStripSeparator4, Me.DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem, Me.DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem, Me.DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem})
        Me.DanhSáchCácPhụLụcToolStripMenuItem.Name = "DanhSáchCácPhụLụcToolStripMenuItem"
        Me.DanhSáchCácPhụLụcToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.DanhSáchCácPhụLụcToolStripMenuItem.Text = "Danh sách các phụ lục"
        '
        'CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem
        '
        Me.CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem1, Me.BáoCáoTổngHợpToolStripMenuItem})
        Me.CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem.Name = "CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem"
        Me.CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem.Text = "1. Các trường hợp VKS không phê chuẩn lệnh bắt khẩn cấp (03JALMETEC)"
        '
        'CậpNhậtDữLiệuToolStripMenuItem1
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Name = "CậpNhậtDữLiệuToolStripMenuItem1"
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Size = New System.Drawing.Size(203, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Text = "Cập nhật dữ liệu"
        '
        'BáoCáoTổngHợpToolStripMenuItem
        '
        Me.BáoCáoTổngHợpToolStripMenuItem.Name = "BáoCáoTổngHợpToolStripMenuItem"
        Me.BáoCáoTổngHợpToolStripMenuItem.Size = New System.Drawing.Size(203, 26)
        Me.BáoCáoTổngHợpToolStripMenuItem.Text = "Báo cáo tổng hợp"
        '
        'DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem2, Me.BáoCáoTổngHợpToolStripMenuItem1})
        Me.DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem.Name = "DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem"
        Me.DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem.Text = "2. Danh sách các trường hợp VKS huỷ bỏ quyết định tạm giữ (04JALMETEC)"
        '
        'CậpNhậtDữLiệuToolStripMenuItem2
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem2.Name = "CậpNhậtDữLiệuToolStripMenuItem2"
        Me.CậpNhậtDữLiệuToolStripMenuItem2.Size = New System.Drawing.Size(203, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem2.Text = "Cập nhật dữ liệu"
        '
        'BáoCáoTổngHợpToolStripMenuItem1
        '
        Me.BáoCáoTổngHợpToolStripMenuItem1.Name = "BáoCáoTổngHợpToolStripMenuItem1"
        Me.BáoCáoTổngHợpToolStripMenuItem1.Size = New System.Drawing.Size(203, 26)
        Me.BáoCáoTổngHợpToolStripMenuItem1.Text = "Báo cáo tổng hợp"
        '
        'DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem5, Me.TổngHợpBáoCáoToolStripMenuItem3})
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem.Name = "DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem"
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem.Text = "3. Danh sách các trường hợp VKS không phê chuẩn quyết định gia hạn tạm giữ (05JALMETEC)" & _
    ""
        '
        'CậpNhậtDữLiệuToolStripMenuItem5
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem5.Name = "CậpNhậtDữLiệuToolStripMenuItem5"
        Me.CậpNhậtDữLiệuToolStripMenuItem5.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem5.Text = "Cập nhật dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem3
        '
        Me.TổngHợpBáoCáoToolStripMenuItem3.Name = "TổngHợpBáoCáoToolStripMenuItem3"
        Me.TổngHợpBáoCáoToolStripMenuItem3.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem3.Text = "Tổng hợp báo cáo"
        '
        'DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem4, Me.TổngHợpBáoCáoToolStripMenuItem2})
        Me.DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem.Name = "DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem"
        Me.DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem.Text = "4. Danh sách các trường hợp VKS quyết định huỷ bỏ biện pháp tạm giam (06JALMETEC)"
        '
        'CậpNhậtDữLiệuToolStripMenuItem4
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem4.Name = "CậpNhậtDữLiệuToolStripMenuItem4"
        Me.CậpNhậtDữLiệuToolStripMenuItem4.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem4.Text = "Cập nhật dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem2
        '
        Me.TổngHợpBáoCáoToolStripMenuItem2.Name = "TổngHợpBáoCáoToolStripMenuItem2"
        Me.TổngHợpBáoCáoToolStripMenuItem2.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem2.Text = "Tổng hợp báo cáo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(783, 6)
        '
        'DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem3, Me.TổngHợpBáoCáoToolStripMenuItem1})
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem.Name = "DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem"
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem.Text = "5. Danh sách các trường hợp VKS không phê chuẩn lệnh bắt tạm giam (04LN)"
        '
        'CậpNhậtDữLiệuToolStripMenuItem3
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem3.Name = "CậpNhậtDữLiệuToolStripMenuItem3"
        Me.CậpNhậtDữLiệuToolStripMenuItem3.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem3.Text = "Cập nhật dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem1
        '
        Me.TổngHợpBáoCáoToolStripMenuItem1.Name = "TổngHợpBáoCáoToolStripMenuItem1"
        Me.TổngHợpBáoCáoToolStripMenuItem1.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem1.Text = "Tổng hợp báo cáo"
        '
        'DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem6, Me.TổngHợpBáoCáoToolStripMenuItem4})
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem.Name = "DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem"
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem.Text = "6. Danh sách các trường hợp VKS không phê chuẩn lệnh tạm giam (05LN)"
        '
        'CậpNhậtDữLiệuToolStripMenuItem6
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem6.Name = "CậpNhậtDữLiệuToolStripMenuItem6"
        Me.CậpNhậtDữLiệuToolStripMenuItem6.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem6.Text = "Cập nhật dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem4
        '
        Me.TổngHợpBáoCáoToolStripMenuItem4.Name = "TổngHợpBáoCáoToolStripMenuItem4"
        Me.TổngHợpBáoCáoToolStripMenuItem4.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem4.Text = "Tổng hợp báo cáo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(783, 6)
        '
        'DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem8, Me.TổngHợpBáoCáoToolStripMenuItem7})
        Me.DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem.Name = "DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem"
        Me.DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem.Text = "7. Danh sách các trường hợp bỏ trốn khi bị tạm giữ, tạm giam (16/TKNV)"
        '
        'CậpNhậtDữLiệuToolStripMenuItem8
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem8.Name = "CậpNhậtDữLiệuToolStripMenuItem8"
        Me.CậpNhậtDữLiệuToolStripMenuItem8.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem8.Text = "Cập nhật dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem7
        '
        Me.TổngHợpBáoCáoToolStripMenuItem7.Name = "TổngHợpBáoCáoToolStripMenuItem7"
        Me.TổngHợpBáoCáoToolStripMenuItem7.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem7.Text = "Tổng hợp báo cáo"
        '
        'DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem7, Me.TổngHợpBáoCáoToolStripMenuItem6})
        Me.DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem.Name = "DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem"
        Me.DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem.Text = "8. Danh sách các trường hợp chết khi bị tạm giữ, tạm giam (17/TKNV)"
        '
        'CậpNhậtDữLiệuToolStripMenuItem7
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem7.Name = "CậpNhậtDữLiệuToolStripMenuItem7"
        Me.CậpNhậtDữLiệuToolStripMenuItem7.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem7.Text = "Cập nhật dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem6
        '
        Me.TổngHợpBáoCáoToolStripMenuItem6.Name = "TổngHợpBáoCáoToolStripMenuItem6"
        Me.TổngHợpBáoCáoToolStripMenuItem6.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem6.Text = "Tổng hợp báo cáo"
        '
        'DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem
        '
        Me.DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLliệuToolStripMenuItem, Me.TổngHợpBáoCáoToolStripMenuItem5})
        Me.DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem.Name = "DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolS" & _
    "tripMenuItem"
        Me.DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem.Size = New System.Drawing.Size(786, 26)
        Me.DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem.Text = "9. Danh sách các trường hợp VKS trả tự do theo K1Đ28 Luật TCVKSND khi bị tạm giữ," & _
    " tạm giam (18/TKNV)"
        '
        'CậpNhậtDữLliệuToolStripMenuItem
        '
        Me.CậpNhậtDữLliệuToolStripMenuItem.Name = "CậpNhậtDữLliệuToolStripMenuItem"
        Me.CậpNhậtDữLliệuToolStripMenuItem.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLliệuToolStripMenuItem.Text = "Cập nhật dữ lliệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem5
        '
        Me.TổngHợpBáoCáoToolStripMenuItem5.Name = "TổngHợpBáoCáoToolStripMenuItem5"
        Me.TổngHợpBáoCáoToolStripMenuItem5.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem5.Text = "Tổng hợp báo cáo"
        '
        'HệThốngToolStripMenuItem
        '
        Me.HệThốngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyDữLiệuRaĐểTruyềnToolStripMenuItem, Me.ToolStripSeparator2, Me.SaoLưuDữLiệuToolStripMenuItem, Me.NhậnDữLiệuToolStripMenuItem, Me.KhaiThácDữLiệuToolStripMenuItem, Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem})
        Me.HệThốngToolStripMenuItem.Name = "HệThốngToolStripMenuItem"
        Me.HệThốngToolStripMenuItem.Size = New System.Drawing.Size(75, 24)
        Me.HệThốngToolStripMenuItem.Text = "Công cụ"
        '
        'CopyDữLiệuRaĐểTruyềnToolStripMenuItem
        '
        Me.CopyDữLiệuRaĐểTruyềnToolStripMenuItem.Name = "CopyDữLiệuRaĐểTruyềnToolStripMenuItem"
        Me.CopyDữLiệuRaĐểTruyềnToolStripMenuItem.Size = New System.Drawing.Size(251, 26)
        Me.CopyDữLiệuRaĐểTruyềnToolStripMenuItem.Text = "Copy dữ liệu ra để truyền"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(248, 6)
        '
        'SaoLưuDữLiệuToolStripMenuItem
        '
        Me.SaoLưuDữLiệuToolStripMenuItem.Name = "SaoLưuDữLiệuToolStripMenuItem"
        Me.SaoLưuDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(251, 26)
        Me.SaoLưuDữLiệuToolStripMenuItem.Text = "Sao lưu dữ liệu"
        '
        'NhậnDữLiệuToolStripMenuItem
        '
        Me.NhậnDữLiệuToolStripMenuItem.Name = "NhậnDữLiệuToolStripMenuItem"
        Me.NhậnDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(313, 26)
        Me.NhậnDữLiệuToolStripMenuItem.Text = "Nhận dữ liệu"
        '
        'KhaiThácDữLiệuToolStripMenuItem
        '
        Me.KhaiThácDữLiệuToolStripMenuItem.Name = "KhaiThácDữLiệuToolStripMenuItem"
        Me.KhaiThácDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(313, 26)
        Me.KhaiThácDữLiệuToolStripMenuItem.Text = "Khai thác dữ liệu"
        '
        'InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem
        '
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Name = "InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem"
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Size = New System.Drawing.Size(313, 26)
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Text = "In danh sách đơn vị có báo cáo"
        '
        'ThoátToolStripMenuItem
        '
        Me.ThoátToolStripMenuItem.Name = "ThoátToolStripMenuItem"
        Me.ThoátToolStripMenuItem.Size = New System.Drawing.Size(59, 24)
        Me.ThoátToolStripMenuItem.Text = "Thoát"
        '
        'tieudebieu
        '
        Me.tieudebieu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tieudebieu.AutoSize = True
        Me.tieudebieu.BackColor = System.Drawing.SystemColors.Control
        Me.tieudebieu.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tieudebieu.Location = New System.Drawing.Point(11, 70)
        Me.tieudebieu.Name = "tieudebieu"
        Me.tieudebieu.Size = New System.Drawing.Size(65, 19)
        Me.tieudebieu.TabIndex = 3
        Me.tieudebieu.Text = "VKSND"
        Me.tieudebieu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lcoquan
        '
        Me.Lcoquan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lcoquan.AutoSize = True
        Me.Lcoquan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lcoquan.Location = New System.Drawing.Point(351, 226)
        Me.Lcoquan.Name = "Lcoquan"
        Me.Lcoquan.Size = New System.Drawing.Size(86, 29)
        Me.Lcoquan.TabIndex = 4
        Me.Lcoquan.Text = "Label1"
        '
        'Lky
        '
        Me.Lky.AutoSize = True
        Me.Lky.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lky.Location = New System.Drawing.Point(180, 146)
        Me.Lky.Name = "Lky"
        Me.Lky.Size = New System.Drawing.Size(116, 25)
        Me.Lky.TabIndex = 5
        Me.Lky.Text = "Kỳ thống kê"
        '
        'Chinh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(859, 396)
        Me.Controls.Add(Me.Lky)
        Me.Controls.Add(Me.Lcoquan)
        Me.Controls.Add(Me.tieudebieu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Chinh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CấpTỉnhToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KiểmTraDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HệThốngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThoátToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tieudebieu As System.Windows.Forms.Label
    Friend WithEvents Lcoquan As System.Windows.Forms.Label
    Friend WithEvents CopyDữLiệuRaĐểTruyềnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaoLưuDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NhậnDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KhaiThácDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lky As System.Windows.Forms.Label
    Friend WithEvents SửaDữLiệuTừngBảnGhiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácPhụLụcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtKhẩnCấpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácTrườngHợpVKSHuỷBỏQuyếtĐịnhTạmGiữToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnQuyếtĐịnhGiaHạnTạmGiữToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácTrườngHợpVKSQuyếtĐịnhHuỷBỏBiệnPhápTạmGiam06JALMETECToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhBắtTạmGiam04LNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácTrườngHợpVKSKhôngPhêChuẩnLệnhTạmGiam05LNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BáoCáoTổngHợpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BáoCáoTổngHợpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DanhSáchCácTrườngHợpBỏTrốnKhiBịTạmGiữTạmGiamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácTrườngHợpChếtKhiBịTạmGiữTạmGiamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanhSáchCácTrườngHợpVKSTrảTựDoTheoK1Đ28LuậtTCVKSNDKhiBịTạmGiữTạmGiam18TKNVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLliệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem

End Class
