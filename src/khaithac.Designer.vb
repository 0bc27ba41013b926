<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class khaithac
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tdonvi = New System.Windows.Forms.TextBox()
        Me.Bkhaithac = New System.Windows.Forms.Button()
        Me.Bthuchien = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dluoi = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.thung = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gcong = New System.Windows.Forms.GroupBox()
        Me.Ttunam = New System.Windows.Forms.TextBox()
        Me.Tdenthang = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tdennam = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ttuthang = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.mnam = New System.Windows.Forms.TextBox()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.thung.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gcong.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 263)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Đơn vị"
        '
        'Tdonvi
        '
        Me.Tdonvi.Location = New System.Drawing.Point(83, 260)
        Me.Tdonvi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdonvi.Name = "Tdonvi"
        Me.Tdonvi.Size = New System.Drawing.Size(89, 22)
        Me.Tdonvi.TabIndex = 11
        '
        'Bkhaithac
        '
        Me.Bkhaithac.Location = New System.Drawing.Point(190, 253)
        Me.Bkhaithac.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bkhaithac.Name = "Bkhaithac"
        Me.Bkhaithac.Size = New System.Drawing.Size(67, 32)
        Me.Bkhaithac.TabIndex = 12
        Me.Bkhaithac.Text = "..."
        Me.Bkhaithac.UseVisualStyleBackColor = True
        '
        'Bthuchien
        '
        Me.Bthuchien.Location = New System.Drawing.Point(63, 306)
        Me.Bthuchien.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthuchien.Name = "Bthuchien"
        Me.Bthuchien.Size = New System.Drawing.Size(160, 44)
        Me.Bthuchien.TabIndex = 13
        Me.Bthuchien.Text = "In ra mẫu chuẩn"
        Me.Bthuchien.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Location = New System.Drawing.Point(63, 434)
        Me.Bthoat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(160, 44)
        Me.Bthoat.TabIndex = 14
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer1.Location = New System.Drawing.Point(317, 14)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(875, 464)
        Me.ReportViewer1.TabIndex = 15
        Me.ReportViewer1.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(664, 399)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(151, 38)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Ra Excel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dluoi
        '
        Me.dluoi.AllowUserToAddRows = False
        Me.dluoi.AllowUserToDeleteRows = False
        Me.dluoi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dluoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dluoi.Location = New System.Drawing.Point(16, 10)
        Me.dluoi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dluoi.Name = "dluoi"
        Me.dluoi.ReadOnly = True
        Me.dluoi.Size = New System.Drawing.Size(840, 372)
        Me.dluoi.TabIndex = 17
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(63, 372)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 44)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Theo đơn vị"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'thung
        '
        Me.thung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.thung.Controls.Add(Me.dluoi)
        Me.thung.Controls.Add(Me.Button1)
        Me.thung.Location = New System.Drawing.Point(319, 15)
        Me.thung.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.thung.Name = "thung"
        Me.thung.Size = New System.Drawing.Size(875, 463)
        Me.thung.TabIndex = 19
        Me.thung.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gcong)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton14)
        Me.GroupBox1.Controls.Add(Me.RadioButton13)
        Me.GroupBox1.Controls.Add(Me.mnam)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 36)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(309, 193)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'gcong
        '
        Me.gcong.Controls.Add(Me.Ttunam)
        Me.gcong.Controls.Add(Me.Tdenthang)
        Me.gcong.Controls.Add(Me.Label3)
        Me.gcong.Controls.Add(Me.Label4)
        Me.gcong.Controls.Add(Me.Tdennam)
        Me.gcong.Controls.Add(Me.Label2)
        Me.gcong.Controls.Add(Me.Ttuthang)
        Me.gcong.Controls.Add(Me.Label1)
        Me.gcong.Location = New System.Drawing.Point(4, 25)
        Me.gcong.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcong.Name = "gcong"
        Me.gcong.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcong.Size = New System.Drawing.Size(293, 91)
        Me.gcong.TabIndex = 22
        Me.gcong.TabStop = False
        '
        'Ttunam
        '
        Me.Ttunam.Location = New System.Drawing.Point(205, 14)
        Me.Ttunam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ttunam.Name = "Ttunam"
        Me.Ttunam.Size = New System.Drawing.Size(77, 22)
        Me.Ttunam.TabIndex = 3
        '
        'Tdenthang
        '
        Me.Tdenthang.Location = New System.Drawing.Point(89, 50)
        Me.Tdenthang.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdenthang.Name = "Tdenthang"
        Me.Tdenthang.Size = New System.Drawing.Size(64, 22)
        Me.Tdenthang.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Đến tháng"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(164, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Năm"
        '
        'Tdennam
        '
        Me.Tdennam.Location = New System.Drawing.Point(205, 49)
        Me.Tdennam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdennam.Name = "Tdennam"
        Me.Tdennam.Size = New System.Drawing.Size(77, 22)
        Me.Tdennam.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(164, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Năm"
        '
        'Ttuthang
        '
        Me.Ttuthang.Location = New System.Drawing.Point(89, 17)
        Me.Ttuthang.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ttuthang.Name = "Ttuthang"
        Me.Ttuthang.Size = New System.Drawing.Size(64, 22)
        Me.Ttuthang.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ tháng"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(51, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 17)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Năm"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(43, -2)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(98, 21)
        Me.RadioButton1.TabIndex = 21
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Cộng dồn"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton14.Location = New System.Drawing.Point(136, 127)
        Me.RadioButton14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(93, 21)
        Me.RadioButton14.TabIndex = 19
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "12 tháng"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton13.Location = New System.Drawing.Point(37, 127)
        Me.RadioButton13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(84, 21)
        Me.RadioButton13.TabIndex = 18
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "6 tháng"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'mnam
        '
        Me.mnam.Location = New System.Drawing.Point(100, 155)
        Me.mnam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mnam.Name = "mnam"
        Me.mnam.Size = New System.Drawing.Size(97, 22)
        Me.mnam.TabIndex = 17
        '
        'khaithac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1208, 491)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.thung)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bthuchien)
        Me.Controls.Add(Me.Bkhaithac)
        Me.Controls.Add(Me.Tdonvi)
        Me.Controls.Add(Me.Label6)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "khaithac"
        Me.Text = "Khai thác dữ liệu"
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.thung.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gcong.ResumeLayout(False)
        Me.gcong.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tdonvi As System.Windows.Forms.TextBox
    Friend WithEvents Bkhaithac As System.Windows.Forms.Button
    Friend WithEvents Bthuchien As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dluoi As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents thung As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gcong As System.Windows.Forms.GroupBox
    Friend WithEvents Ttunam As System.Windows.Forms.TextBox
    Friend WithEvents Tdenthang As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Tdennam As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ttuthang As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents mnam As System.Windows.Forms.TextBox
End Class
