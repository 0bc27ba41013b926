<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fsua
    Inherits nhap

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
        Me.first = New System.Windows.Forms.Button()
        Me.Previous = New System.Windows.Forms.Button()
        Me.Forward = New System.Windows.Forms.Button()
        Me.last = New System.Windows.Forms.Button()
        Me.Bxoa = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'first
        '
        Me.first.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.first.Location = New System.Drawing.Point(130, 528)
        Me.first.Name = "first"
        Me.first.Size = New System.Drawing.Size(45, 32)
        Me.first.TabIndex = 4
        Me.first.Text = "|<"
        Me.first.UseVisualStyleBackColor = True
        '
        'Previous
        '
        Me.Previous.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Previous.Location = New System.Drawing.Point(180, 528)
        Me.Previous.Name = "Previous"
        Me.Previous.Size = New System.Drawing.Size(45, 32)
        Me.Previous.TabIndex = 5
        Me.Previous.Text = "<"
        Me.Previous.UseVisualStyleBackColor = True
        '
        'Forward
        '
        Me.Forward.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Forward.Location = New System.Drawing.Point(230, 528)
        Me.Forward.Name = "Forward"
        Me.Forward.Size = New System.Drawing.Size(45, 32)
        Me.Forward.TabIndex = 6
        Me.Forward.Text = ">"
        Me.Forward.UseVisualStyleBackColor = True
        '
        'last
        '
        Me.last.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.last.Location = New System.Drawing.Point(280, 528)
        Me.last.Name = "last"
        Me.last.Size = New System.Drawing.Size(45, 32)
        Me.last.TabIndex = 7
        Me.last.Text = ">|"
        Me.last.UseVisualStyleBackColor = True
        '
        'Bxoa
        '
        Me.Bxoa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bxoa.Location = New System.Drawing.Point(350, 528)
        Me.Bxoa.Name = "Bxoa"
        Me.Bxoa.Size = New System.Drawing.Size(100, 32)
        Me.Bxoa.TabIndex = 8
        Me.Bxoa.Text = "Xóa"
        Me.Bxoa.UseVisualStyleBackColor = True
        '
        'fsua
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(884, 572)
        Me.Controls.Add(Me.first)
        Me.Controls.Add(Me.Previous)
        Me.Controls.Add(Me.Forward)
        Me.Controls.Add(Me.last)
        Me.Controls.Add(Me.Bxoa)
        Me.Name = "fsua"
        Me.Text = "Sửa dữ liệu từng bản ghi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents first As System.Windows.Forms.Button
    Friend WithEvents Previous As System.Windows.Forms.Button
    Friend WithEvents Forward As System.Windows.Forms.Button
    Friend WithEvents last As System.Windows.Forms.Button
    Friend WithEvents Bxoa As System.Windows.Forms.Button
End Class
