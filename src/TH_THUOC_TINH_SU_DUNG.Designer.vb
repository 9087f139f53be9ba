<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TH_THUOC_TINH_SU_DUNG
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Th_Ma_so = New System.Windows.Forms.TextBox()
        Me.TH_Thuoc_tinh_khac = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Th_Tom_tat = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Th_Ngay_cap_nhat = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Th_Ngay_tao_lap = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Th_Ten = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(28, 25)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 18)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Mã số"
        '
        'Th_Ma_so
        '
        Me.Th_Ma_so.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ma_so.Location = New System.Drawing.Point(102, 22)
        Me.Th_Ma_so.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Th_Ma_so.Name = "Th_Ma_so"
        Me.Th_Ma_so.ReadOnly = True
        Me.Th_Ma_so.Size = New System.Drawing.Size(424, 24)
        Me.Th_Ma_so.TabIndex = 22
        '
        'TH_Thuoc_tinh_khac
        '
        Me.TH_Thuoc_tinh_khac.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TH_Thuoc_tinh_khac.Location = New System.Drawing.Point(141, 278)
        Me.TH_Thuoc_tinh_khac.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TH_Thuoc_tinh_khac.Multiline = True
        Me.TH_Thuoc_tinh_khac.Name = "TH_Thuoc_tinh_khac"
        Me.TH_Thuoc_tinh_khac.Size = New System.Drawing.Size(385, 65)
        Me.TH_Thuoc_tinh_khac.TabIndex = 20
        Me.TH_Thuoc_tinh_khac.Text = "Tập tin"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(28, 262)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 18)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Thuộc tính khác"
        '
        'Th_Tom_tat
        '
        Me.Th_Tom_tat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Tom_tat.Location = New System.Drawing.Point(141, 183)
        Me.Th_Tom_tat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Th_Tom_tat.Multiline = True
        Me.Th_Tom_tat.Name = "Th_Tom_tat"
        Me.Th_Tom_tat.Size = New System.Drawing.Size(385, 58)
        Me.Th_Tom_tat.TabIndex = 18
        Me.Th_Tom_tat.Text = "Tập tin"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(28, 186)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 18)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Tóm tắt"
        '
        'Th_Ngay_cap_nhat
        '
        Me.Th_Ngay_cap_nhat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ngay_cap_nhat.Location = New System.Drawing.Point(141, 143)
        Me.Th_Ngay_cap_nhat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Th_Ngay_cap_nhat.Name = "Th_Ngay_cap_nhat"
        Me.Th_Ngay_cap_nhat.ReadOnly = True
        Me.Th_Ngay_cap_nhat.Size = New System.Drawing.Size(290, 24)
        Me.Th_Ngay_cap_nhat.TabIndex = 16
        Me.Th_Ngay_cap_nhat.Text = "Tập tin"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(28, 143)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 18)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Ngày cập nhật"
        '
        'Th_Ngay_tao_lap
        '
        Me.Th_Ngay_tao_lap.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ngay_tao_lap.Location = New System.Drawing.Point(141, 106)
        Me.Th_Ngay_tao_lap.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Th_Ngay_tao_lap.Name = "Th_Ngay_tao_lap"
        Me.Th_Ngay_tao_lap.ReadOnly = True
        Me.Th_Ngay_tao_lap.Size = New System.Drawing.Size(290, 24)
        Me.Th_Ngay_tao_lap.TabIndex = 14
        Me.Th_Ngay_tao_lap.Text = "Tập tin"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(28, 106)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 18)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Ngày tạo lập"
        '
        'Th_Ten
        '
        Me.Th_Ten.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ten.Location = New System.Drawing.Point(102, 64)
        Me.Th_Ten.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Th_Ten.Name = "Th_Ten"
        Me.Th_Ten.Size = New System.Drawing.Size(162, 24)
        Me.Th_Ten.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(28, 64)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 18)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Tên"
        '
        'TH_THUOC_TINH_SU_DUNG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Th_Ma_so)
        Me.Controls.Add(Me.TH_Thuoc_tinh_khac)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Th_Tom_tat)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Th_Ngay_cap_nhat)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Th_Ngay_tao_lap)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Th_Ten)
        Me.Controls.Add(Me.Label8)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "TH_THUOC_TINH_SU_DUNG"
        Me.Size = New System.Drawing.Size(560, 368)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Th_Ma_so As System.Windows.Forms.TextBox
    Friend WithEvents TH_Thuoc_tinh_khac As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Th_Tom_tat As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Th_Ngay_cap_nhat As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Th_Ngay_tao_lap As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Th_Ten As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
