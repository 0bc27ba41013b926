<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nhap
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
        Me.tendv = New System.Windows.Forms.Label()
        Me.dluoi = New System.Windows.Forms.DataGridView()
        Me.Bghi = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tendv
        '
        Me.tendv.AutoSize = True
        Me.tendv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tendv.Location = New System.Drawing.Point(12, 9)
        Me.tendv.Name = "tendv"
        Me.tendv.Size = New System.Drawing.Size(60, 20)
        Me.tendv.TabIndex = 0
        Me.tendv.Text = "Đơn vị"
        '
        'dluoi
        '
        Me.dluoi.AllowUserToAddRows = False
        Me.dluoi.AllowUserToDeleteRows = False
        Me.dluoi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dluoi.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dluoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dluoi.Location = New System.Drawing.Point(12, 36)
        Me.dluoi.Name = "dluoi"
        Me.dluoi.Size = New System.Drawing.Size(860, 480)
        Me.dluoi.TabIndex = 1
        '
        'Bghi
        '
        Me.Bghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bghi.Location = New System.Drawing.Point(12, 528)
        Me.Bghi.Name = "Bghi"
        Me.Bghi.Size = New System.Drawing.Size(100, 32)
        Me.Bghi.TabIndex = 2
        Me.Bghi.Text = "Ghi"
        Me.Bghi.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bthoat.Location = New System.Drawing.Point(772, 528)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(100, 32)
        Me.Bthoat.TabIndex = 3
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'nhap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 572)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bghi)
        Me.Controls.Add(Me.dluoi)
        Me.Controls.Add(Me.tendv)
        Me.Name = "nhap"
        Me.Text = "Cập nhật dữ liệu"
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tendv As System.Windows.Forms.Label
    Friend WithEvents dluoi As System.Windows.Forms.DataGridView
    Friend WithEvents Bghi As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
End Class
