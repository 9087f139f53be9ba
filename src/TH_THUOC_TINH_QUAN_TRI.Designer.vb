<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TH_THUOC_TINH_QUAN_TRI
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
        Me.Th_Thu_muc_co_so = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Th_Nguon = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Th_Loai = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Th_Duong_dan = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TH_Man_hinh = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Th_Thu_muc_co_so
        '
        Me.Th_Thu_muc_co_so.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Thu_muc_co_so.Location = New System.Drawing.Point(129, 92)
        Me.Th_Thu_muc_co_so.Name = "Th_Thu_muc_co_so"
        Me.Th_Thu_muc_co_so.Size = New System.Drawing.Size(473, 24)
        Me.Th_Thu_muc_co_so.TabIndex = 19
        Me.Th_Thu_muc_co_so.Text = "Tập tin"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 98)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 18)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Thư mục cơ sở"
        '
        'Th_Nguon
        '
        Me.Th_Nguon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Nguon.Location = New System.Drawing.Point(129, 58)
        Me.Th_Nguon.Name = "Th_Nguon"
        Me.Th_Nguon.Size = New System.Drawing.Size(473, 24)
        Me.Th_Nguon.TabIndex = 13
        Me.Th_Nguon.Text = "Tập tin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 18)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Nguồn dữ liệu"
        '
        'Th_Loai
        '
        Me.Th_Loai.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Loai.Location = New System.Drawing.Point(88, 13)
        Me.Th_Loai.Name = "Th_Loai"
        Me.Th_Loai.ReadOnly = True
        Me.Th_Loai.Size = New System.Drawing.Size(145, 24)
        Me.Th_Loai.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 13)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 18)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Loại"
        '
        'Th_Duong_dan
        '
        Me.Th_Duong_dan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Th_Duong_dan.Location = New System.Drawing.Point(129, 133)
        Me.Th_Duong_dan.Name = "Th_Duong_dan"
        Me.Th_Duong_dan.ReadOnly = True
        Me.Th_Duong_dan.Size = New System.Drawing.Size(473, 24)
        Me.Th_Duong_dan.TabIndex = 21
        Me.Th_Duong_dan.Text = "Tập tin"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 133)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Đường dẫn"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(240, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 18)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Màn hình"
        '
        'TH_Man_hinh
        '
        Me.TH_Man_hinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TH_Man_hinh.Location = New System.Drawing.Point(321, 13)
        Me.TH_Man_hinh.Name = "TH_Man_hinh"
        Me.TH_Man_hinh.Size = New System.Drawing.Size(290, 24)
        Me.TH_Man_hinh.TabIndex = 23
        Me.TH_Man_hinh.Text = "Tập tin"
        '
        'TH_THUOC_TINH_QUAN_TRI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TH_Man_hinh)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Th_Duong_dan)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Th_Thu_muc_co_so)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Th_Nguon)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Th_Loai)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "TH_THUOC_TINH_QUAN_TRI"
        Me.Size = New System.Drawing.Size(629, 184)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Th_Thu_muc_co_so As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Th_Nguon As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Th_Loai As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Th_Duong_dan As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TH_Man_hinh As System.Windows.Forms.TextBox

End Class
