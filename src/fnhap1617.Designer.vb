<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fnhap1617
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.solenh = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.coquanlenh = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hoten = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.sophechuan = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lydo = New System.Windows.Forms.TextBox()
        Me.llydo = New System.Windows.Forms.Label()
        Me.Bxoa = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.Bghi = New System.Windows.Forms.Button()
        Me.last = New System.Windows.Forms.Button()
        Me.Forward = New System.Windows.Forms.Button()
        Me.Previous = New System.Windows.Forms.Button()
        Me.first = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Tdl = New System.Windows.Forms.TextBox()
        Me.Ltendl = New System.Windows.Forms.Label()
        Me.Bdongmoi = New System.Windows.Forms.Button()
        Me.Bshowdata = New System.Windows.Forms.Button()
        Me.Tid = New System.Windows.Forms.TextBox()
        Me.thung = New System.Windows.Forms.Panel()
        Me.dluoi = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ldong = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.bthungt = New System.Windows.Forms.Button()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.ngaylenh = New System.Windows.Forms.DateTimePicker()
        Me.ngayphechuan = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tenform = New System.Windows.Forms.Label()
        Me.thung.SuspendLayout()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(75, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 20)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Số"
        '
        'solenh
        '
        Me.solenh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solenh.Location = New System.Drawing.Point(155, 140)
        Me.solenh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.solenh.Name = "solenh"
        Me.solenh.Size = New System.Drawing.Size(89, 27)
        Me.solenh.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(317, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 20)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Ngày"
        '
        'coquanlenh
        '
        Me.coquanlenh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coquanlenh.Location = New System.Drawing.Point(246, 179)
        Me.coquanlenh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.coquanlenh.Name = "coquanlenh"
        Me.coquanlenh.Size = New System.Drawing.Size(539, 27)
        Me.coquanlenh.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(75, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 20)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Cơ quan ra lệnh"
        '
        'hoten
        '
        Me.hoten.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hoten.Location = New System.Drawing.Point(246, 212)
        Me.hoten.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.hoten.Name = "hoten"
        Me.hoten.Size = New System.Drawing.Size(360, 27)
        Me.hoten.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(75, 217)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 20)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Họ và tên"
        '
        'sophechuan
        '
        Me.sophechuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sophechuan.Location = New System.Drawing.Point(307, 391)
        Me.sophechuan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.sophechuan.Name = "sophechuan"
        Me.sophechuan.Size = New System.Drawing.Size(518, 27)
        Me.sophechuan.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(75, 391)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(206, 20)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Nhà tạm giữ, trại tạm giam"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(75, 426)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 20)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Ngày"
        '
        'lydo
        '
        Me.lydo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lydo.Location = New System.Drawing.Point(308, 456)
        Me.lydo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lydo.Name = "lydo"
        Me.lydo.Size = New System.Drawing.Size(517, 27)
        Me.lydo.TabIndex = 11
        '
        'llydo
        '
        Me.llydo.AutoSize = True
        Me.llydo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llydo.Location = New System.Drawing.Point(75, 454)
        Me.llydo.Name = "llydo"
        Me.llydo.Size = New System.Drawing.Size(50, 20)
        Me.llydo.TabIndex = 40
        Me.llydo.Text = "Lý do"
        '
        'Bxoa
        '
        Me.Bxoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bxoa.Location = New System.Drawing.Point(305, 533)
        Me.Bxoa.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bxoa.Name = "Bxoa"
        Me.Bxoa.Size = New System.Drawing.Size(139, 54)
        Me.Bxoa.TabIndex = 185
        Me.Bxoa.Text = "Xóa"
        Me.Bxoa.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bthoat.Location = New System.Drawing.Point(632, 538)
        Me.Bthoat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(139, 44)
        Me.Bthoat.TabIndex = 184
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'Bghi
        '
        Me.Bghi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bghi.Location = New System.Drawing.Point(166, 533)
        Me.Bghi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bghi.Name = "Bghi"
        Me.Bghi.Size = New System.Drawing.Size(139, 54)
        Me.Bghi.TabIndex = 183
        Me.Bghi.Text = "Ghi"
        Me.Bghi.UseVisualStyleBackColor = True
        '
        'last
        '
        Me.last.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.last.Location = New System.Drawing.Point(973, 64)
        Me.last.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.last.Name = "last"
        Me.last.Size = New System.Drawing.Size(60, 27)
        Me.last.TabIndex = 182
        Me.last.Text = ">|"
        Me.last.UseVisualStyleBackColor = True
        '
        'Forward
        '
        Me.Forward.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Forward.Location = New System.Drawing.Point(883, 64)
        Me.Forward.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Forward.Name = "Forward"
        Me.Forward.Size = New System.Drawing.Size(60, 27)
        Me.Forward.TabIndex = 181
        Me.Forward.Text = ">"
        Me.Forward.UseVisualStyleBackColor = True
        '
        'Previous
        '
        Me.Previous.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Previous.Location = New System.Drawing.Point(792, 64)
        Me.Previous.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Previous.Name = "Previous"
        Me.Previous.Size = New System.Drawing.Size(60, 27)
        Me.Previous.TabIndex = 180
        Me.Previous.Text = "<"
        Me.Previous.UseVisualStyleBackColor = True
        '
        'first
        '
        Me.first.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.first.Location = New System.Drawing.Point(701, 64)
        Me.first.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.first.Name = "first"
        Me.first.Size = New System.Drawing.Size(60, 27)
        Me.first.TabIndex = 179
        Me.first.Text = "|<"
        Me.first.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(75, 246)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(118, 20)
        Me.Label38.TabIndex = 187
        Me.Label38.Text = "Tội danh chính"
        '
        'Tdl
        '
        Me.Tdl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tdl.Location = New System.Drawing.Point(246, 243)
        Me.Tdl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdl.Name = "Tdl"
        Me.Tdl.Size = New System.Drawing.Size(81, 27)
        Me.Tdl.TabIndex = 7
        '
        'Ltendl
        '
        Me.Ltendl.AutoSize = True
        Me.Ltendl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltendl.Location = New System.Drawing.Point(334, 244)
        Me.Ltendl.Name = "Ltendl"
        Me.Ltendl.Size = New System.Drawing.Size(55, 20)
        Me.Ltendl.TabIndex = 189
        Me.Ltendl.Text = "Ltendl"
        '
        'Bdongmoi
        '
        Me.Bdongmoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bdongmoi.Location = New System.Drawing.Point(27, 533)
        Me.Bdongmoi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bdongmoi.Name = "Bdongmoi"
        Me.Bdongmoi.Size = New System.Drawing.Size(139, 54)
        Me.Bdongmoi.TabIndex = 96
        Me.Bdongmoi.Text = "Thêm"
        Me.Bdongmoi.UseVisualStyleBackColor = True
        '
        'Bshowdata
        '
        Me.Bshowdata.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bshowdata.Location = New System.Drawing.Point(444, 533)
        Me.Bshowdata.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bshowdata.Name = "Bshowdata"
        Me.Bshowdata.Size = New System.Drawing.Size(139, 54)
        Me.Bshowdata.TabIndex = 191
        Me.Bshowdata.Text = "Hiện danh sách"
        Me.Bshowdata.UseVisualStyleBackColor = True
        '
        'Tid
        '
        Me.Tid.Location = New System.Drawing.Point(565, 17)
        Me.Tid.Margin = New System.Windows.Forms.Padding(4)
        Me.Tid.Name = "Tid"
        Me.Tid.Size = New System.Drawing.Size(71, 27)
        Me.Tid.TabIndex = 193
        Me.Tid.Visible = False
        '
        'thung
        '
        Me.thung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.thung.Controls.Add(Me.dluoi)
        Me.thung.Controls.Add(Me.Button3)
        Me.thung.Controls.Add(Me.Button2)
        Me.thung.Controls.Add(Me.Button1)
        Me.thung.Controls.Add(Me.ldong)
        Me.thung.Controls.Add(Me.Label36)
        Me.thung.Controls.Add(Me.bthungt)
        Me.thung.Controls.Add(Me.TextBox36)
        Me.thung.Location = New System.Drawing.Point(484, 466)
        Me.thung.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.thung.Name = "thung"
        Me.thung.Size = New System.Drawing.Size(579, 139)
        Me.thung.TabIndex = 194
        Me.thung.Visible = False
        '
        'dluoi
        '
        Me.dluoi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dluoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dluoi.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dluoi.EnableHeadersVisualStyles = False
        Me.dluoi.Location = New System.Drawing.Point(11, 18)
        Me.dluoi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dluoi.Name = "dluoi"
        Me.dluoi.RowTemplate.Height = 28
        Me.dluoi.Size = New System.Drawing.Size(559, 68)
        Me.dluoi.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(163, 92)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 193
        Me.Button3.Text = "Xóa"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(323, 91)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 192
        Me.Button2.Text = "Ghi lại"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(26, 97)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 28)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Lọc"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ldong
        '
        Me.ldong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ldong.Location = New System.Drawing.Point(-84, 101)
        Me.ldong.Margin = New System.Windows.Forms.Padding(4)
        Me.ldong.Name = "ldong"
        Me.ldong.Size = New System.Drawing.Size(81, 22)
        Me.ldong.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(-151, 104)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 17)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Điều luật"
        '
        'bthungt
        '
        Me.bthungt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bthungt.Location = New System.Drawing.Point(465, 87)
        Me.bthungt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.bthungt.Name = "bthungt"
        Me.bthungt.Size = New System.Drawing.Size(103, 38)
        Me.bthungt.TabIndex = 1
        Me.bthungt.Text = "Quay lại"
        Me.bthungt.UseVisualStyleBackColor = True
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(615, 177)
        Me.TextBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(132, 22)
        Me.TextBox36.TabIndex = 191
        Me.TextBox36.Visible = False
        '
        'ngaylenh
        '
        Me.ngaylenh.CustomFormat = "dd/MM/yyyy"
        Me.ngaylenh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ngaylenh.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ngaylenh.Location = New System.Drawing.Point(387, 135)
        Me.ngaylenh.Name = "ngaylenh"
        Me.ngaylenh.Size = New System.Drawing.Size(147, 27)
        Me.ngaylenh.TabIndex = 3
        '
        'ngayphechuan
        '
        Me.ngayphechuan.CustomFormat = "dd/MM/yyyy"
        Me.ngayphechuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ngayphechuan.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ngayphechuan.Location = New System.Drawing.Point(308, 424)
        Me.ngayphechuan.Name = "ngayphechuan"
        Me.ngayphechuan.Size = New System.Drawing.Size(158, 27)
        Me.ngayphechuan.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tid)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox1.Location = New System.Drawing.Point(66, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(943, 163)
        Me.GroupBox1.TabIndex = 195
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lệnh"
        '
        'tenform
        '
        Me.tenform.AutoSize = True
        Me.tenform.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tenform.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tenform.Location = New System.Drawing.Point(12, 9)
        Me.tenform.Name = "tenform"
        Me.tenform.Size = New System.Drawing.Size(702, 25)
        Me.tenform.TabIndex = 197
        Me.tenform.Text = "CÁC TRƯỜNG HỢP VKS KHÔNG PHÊ CHUẨN LỆNH BẮT KHẨN CẤP"
        '
        'fnhap1617
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1068, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.thung)
        Me.Controls.Add(Me.Bshowdata)
        Me.Controls.Add(Me.Bdongmoi)
        Me.Controls.Add(Me.Ltendl)
        Me.Controls.Add(Me.Tdl)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Bxoa)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bghi)
        Me.Controls.Add(Me.last)
        Me.Controls.Add(Me.Forward)
        Me.Controls.Add(Me.Previous)
        Me.Controls.Add(Me.first)
        Me.Controls.Add(Me.lydo)
        Me.Controls.Add(Me.llydo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.sophechuan)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.coquanlenh)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.solenh)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ngaylenh)
        Me.Controls.Add(Me.ngayphechuan)
        Me.Controls.Add(Me.tenform)
        Me.Controls.Add(Me.hoten)
        Me.Controls.Add(Me.GroupBox1)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "fnhap1617"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "nhap"
        Me.thung.ResumeLayout(False)
        Me.thung.PerformLayout()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents solenh As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents coquanlenh As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hoten As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents sophechuan As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lydo As System.Windows.Forms.TextBox
    Friend WithEvents llydo As System.Windows.Forms.Label
    Friend WithEvents Bxoa As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
    Friend WithEvents Bghi As System.Windows.Forms.Button
    Friend WithEvents last As System.Windows.Forms.Button
    Friend WithEvents Forward As System.Windows.Forms.Button
    Friend WithEvents Previous As System.Windows.Forms.Button
    Friend WithEvents first As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Tdl As System.Windows.Forms.TextBox
    Friend WithEvents Ltendl As System.Windows.Forms.Label
    Friend WithEvents Bdongmoi As System.Windows.Forms.Button
    Friend WithEvents Bshowdata As System.Windows.Forms.Button
    Friend WithEvents Tid As System.Windows.Forms.TextBox
    Friend WithEvents thung As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ldong As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents bthungt As System.Windows.Forms.Button
    Friend WithEvents dluoi As System.Windows.Forms.DataGridView
    Friend WithEvents ngaylenh As System.Windows.Forms.DateTimePicker
    Friend WithEvents ngayphechuan As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tenform As System.Windows.Forms.Label
End Class
