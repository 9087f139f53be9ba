<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TH_THUOC_TINH_DU_LIEU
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
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(36, 15)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 20)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Mã số"
        '
        'Th_Ma_so
        '
        Me.Th_Ma_so.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ma_so.Location = New System.Drawing.Point(151, 12)
        Me.Th_Ma_so.Name = "Th_Ma_so"
        Me.Th_Ma_so.ReadOnly = True
        Me.Th_Ma_so.Size = New System.Drawing.Size(473, 26)
        Me.Th_Ma_so.TabIndex = 34
        '
        'TH_Thuoc_tinh_khac
        '
        Me.TH_Thuoc_tinh_khac.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TH_Thuoc_tinh_khac.Location = New System.Drawing.Point(151, 198)
        Me.TH_Thuoc_tinh_khac.Multiline = True
        Me.TH_Thuoc_tinh_khac.Name = "TH_Thuoc_tinh_khac"
        Me.TH_Thuoc_tinh_khac.Size = New System.Drawing.Size(473, 48)
        Me.TH_Thuoc_tinh_khac.TabIndex = 32
        Me.TH_Thuoc_tinh_khac.Text = "Tập tin"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(31, 201)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 20)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Thuộc tính khác"
        '
        'Th_Tom_tat
        '
        Me.Th_Tom_tat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Tom_tat.Location = New System.Drawing.Point(151, 138)
        Me.Th_Tom_tat.Multiline = True
        Me.Th_Tom_tat.Name = "Th_Tom_tat"
        Me.Th_Tom_tat.Size = New System.Drawing.Size(473, 43)
        Me.Th_Tom_tat.TabIndex = 30
        Me.Th_Tom_tat.Text = "Tập tin"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 141)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 20)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Tóm tắt"
        '
        'Th_Ngay_cap_nhat
        '
        Me.Th_Ngay_cap_nhat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ngay_cap_nhat.Location = New System.Drawing.Point(429, 96)
        Me.Th_Ngay_cap_nhat.Name = "Th_Ngay_cap_nhat"
        Me.Th_Ngay_cap_nhat.ReadOnly = True
        Me.Th_Ngay_cap_nhat.Size = New System.Drawing.Size(195, 26)
        Me.Th_Ngay_cap_nhat.TabIndex = 28
        Me.Th_Ngay_cap_nhat.Text = "Tập tin"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(309, 102)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 20)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Ngày cập nhật"
        '
        'Th_Ngay_tao_lap
        '
        Me.Th_Ngay_tao_lap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ngay_tao_lap.Location = New System.Drawing.Point(151, 99)
        Me.Th_Ngay_tao_lap.Name = "Th_Ngay_tao_lap"
        Me.Th_Ngay_tao_lap.ReadOnly = True
        Me.Th_Ngay_tao_lap.Size = New System.Drawing.Size(151, 26)
        Me.Th_Ngay_tao_lap.TabIndex = 26
        Me.Th_Ngay_tao_lap.Text = "Tập tin"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 102)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 20)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Ngày tạo lập"
        '
        'Th_Ten
        '
        Me.Th_Ten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Ten.Location = New System.Drawing.Point(151, 58)
        Me.Th_Ten.Name = "Th_Ten"
        Me.Th_Ten.Size = New System.Drawing.Size(284, 26)
        Me.Th_Ten.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(31, 58)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 20)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Tên"
        '
        'TH_THUOC_TINH_DU_LIEU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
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
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "TH_THUOC_TINH_DU_LIEU"
        Me.Size = New System.Drawing.Size(654, 258)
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
