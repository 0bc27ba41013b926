<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class batdau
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
        Me.Btieptuc = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tnguoilap = New System.Windows.Forms.TextBox()
        Me.cnguoilap = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.hotenld = New System.Windows.Forms.TextBox()
        Me.clanhdao = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ttungay = New System.Windows.Forms.DateTimePicker()
        Me.tdenngay = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btieptuc
        '
        Me.Btieptuc.Location = New System.Drawing.Point(106, 276)
        Me.Btieptuc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Btieptuc.Name = "Btieptuc"
        Me.Btieptuc.Size = New System.Drawing.Size(123, 35)
        Me.Btieptuc.TabIndex = 0
        Me.Btieptuc.Text = "Tiếp tục"
        Me.Btieptuc.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Location = New System.Drawing.Point(509, 276)
        Me.Bthoat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(121, 35)
        Me.Bthoat.TabIndex = 6
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tnguoilap)
        Me.GroupBox1.Controls.Add(Me.cnguoilap)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 145)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(308, 126)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Người lập biểu"
        '
        'tnguoilap
        '
        Me.tnguoilap.Location = New System.Drawing.Point(13, 98)
        Me.tnguoilap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tnguoilap.Name = "tnguoilap"
        Me.tnguoilap.Size = New System.Drawing.Size(280, 22)
        Me.tnguoilap.TabIndex = 1
        Me.tnguoilap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cnguoilap
        '
        Me.cnguoilap.Location = New System.Drawing.Point(13, 20)
        Me.cnguoilap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cnguoilap.Multiline = True
        Me.cnguoilap.Name = "cnguoilap"
        Me.cnguoilap.Size = New System.Drawing.Size(280, 73)
        Me.cnguoilap.TabIndex = 0
        Me.cnguoilap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cnguoilap.WordWrap = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.hotenld)
        Me.GroupBox2.Controls.Add(Me.clanhdao)
        Me.GroupBox2.Location = New System.Drawing.Point(383, 145)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(308, 123)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lãnh đạo"
        '
        'hotenld
        '
        Me.hotenld.Location = New System.Drawing.Point(13, 98)
        Me.hotenld.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.hotenld.Name = "hotenld"
        Me.hotenld.Size = New System.Drawing.Size(280, 22)
        Me.hotenld.TabIndex = 3
        Me.hotenld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'clanhdao
        '
        Me.clanhdao.Location = New System.Drawing.Point(13, 20)
        Me.clanhdao.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.clanhdao.Multiline = True
        Me.clanhdao.Name = "clanhdao"
        Me.clanhdao.Size = New System.Drawing.Size(280, 73)
        Me.clanhdao.TabIndex = 2
        Me.clanhdao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.clanhdao.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(79, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 17)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Tuần từ ngày"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(346, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 17)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Đến ngày"
        '
        'ttungay
        '
        Me.ttungay.CustomFormat = "dd/MM/yyyy"
        Me.ttungay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ttungay.Location = New System.Drawing.Point(177, 50)
        Me.ttungay.Name = "ttungay"
        Me.ttungay.Size = New System.Drawing.Size(135, 22)
        Me.ttungay.TabIndex = 13
        '
        'tdenngay
        '
        Me.tdenngay.CustomFormat = "dd/MM/yyyy"
        Me.tdenngay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tdenngay.Location = New System.Drawing.Point(421, 47)
        Me.tdenngay.Name = "tdenngay"
        Me.tdenngay.Size = New System.Drawing.Size(139, 22)
        Me.tdenngay.TabIndex = 15
        '
        'batdau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.tdenngay)
        Me.Controls.Add(Me.ttungay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Btieptuc)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "batdau"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "batdau"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btieptuc As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tnguoilap As System.Windows.Forms.TextBox
    Friend WithEvents cnguoilap As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents hotenld As System.Windows.Forms.TextBox
    Friend WithEvents clanhdao As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ttungay As System.Windows.Forms.DateTimePicker
    Friend WithEvents tdenngay As System.Windows.Forms.DateTimePicker
End Class
