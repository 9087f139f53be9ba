<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TH_CAY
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
        Me.Cay = New System.Windows.Forms.TreeView()
        Me.Th_Chuoi_tra_cuu = New System.Windows.Forms.TextBox()
        Me.Th_Dang_the_hien = New System.Windows.Forms.Panel()
        Me.Th_Co_lien_ket_nghich = New System.Windows.Forms.CheckBox()
        Me.Th_Co_lien_ket_thuan = New System.Windows.Forms.CheckBox()
        Me.Th_Co_con = New System.Windows.Forms.CheckBox()
        Me.Th_Dang_the_hien.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cay
        '
        Me.Cay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cay.Location = New System.Drawing.Point(0, 0)
        Me.Cay.Name = "Cay"
        Me.Cay.Size = New System.Drawing.Size(591, 558)
        Me.Cay.TabIndex = 0
        '
        'Th_Chuoi_tra_cuu
        '
        Me.Th_Chuoi_tra_cuu.Dock = System.Windows.Forms.DockStyle.Top
        Me.Th_Chuoi_tra_cuu.Location = New System.Drawing.Point(0, 0)
        Me.Th_Chuoi_tra_cuu.Name = "Th_Chuoi_tra_cuu"
        Me.Th_Chuoi_tra_cuu.Size = New System.Drawing.Size(591, 20)
        Me.Th_Chuoi_tra_cuu.TabIndex = 1
        '
        'Th_Dang_the_hien
        '
        Me.Th_Dang_the_hien.Controls.Add(Me.Th_Co_lien_ket_nghich)
        Me.Th_Dang_the_hien.Controls.Add(Me.Th_Co_lien_ket_thuan)
        Me.Th_Dang_the_hien.Controls.Add(Me.Th_Co_con)
        Me.Th_Dang_the_hien.Dock = System.Windows.Forms.DockStyle.Top
        Me.Th_Dang_the_hien.Location = New System.Drawing.Point(0, 20)
        Me.Th_Dang_the_hien.Name = "Th_Dang_the_hien"
        Me.Th_Dang_the_hien.Size = New System.Drawing.Size(591, 45)
        Me.Th_Dang_the_hien.TabIndex = 2
        '
        'Th_Co_lien_ket_nghich
        '
        Me.Th_Co_lien_ket_nghich.AutoSize = True
        Me.Th_Co_lien_ket_nghich.Location = New System.Drawing.Point(129, 13)
        Me.Th_Co_lien_ket_nghich.Name = "Th_Co_lien_ket_nghich"
        Me.Th_Co_lien_ket_nghich.Size = New System.Drawing.Size(60, 17)
        Me.Th_Co_lien_ket_nghich.TabIndex = 2
        Me.Th_Co_lien_ket_nghich.Text = "Nghịch"
        Me.Th_Co_lien_ket_nghich.UseVisualStyleBackColor = True
        '
        'Th_Co_lien_ket_thuan
        '
        Me.Th_Co_lien_ket_thuan.AutoSize = True
        Me.Th_Co_lien_ket_thuan.Location = New System.Drawing.Point(66, 13)
        Me.Th_Co_lien_ket_thuan.Name = "Th_Co_lien_ket_thuan"
        Me.Th_Co_lien_ket_thuan.Size = New System.Drawing.Size(57, 17)
        Me.Th_Co_lien_ket_thuan.TabIndex = 1
        Me.Th_Co_lien_ket_thuan.Text = "Thuận"
        Me.Th_Co_lien_ket_thuan.UseVisualStyleBackColor = True
        '
        'Th_Co_con
        '
        Me.Th_Co_con.AutoSize = True
        Me.Th_Co_con.Location = New System.Drawing.Point(15, 13)
        Me.Th_Co_con.Name = "Th_Co_con"
        Me.Th_Co_con.Size = New System.Drawing.Size(45, 17)
        Me.Th_Co_con.TabIndex = 0
        Me.Th_Co_con.Text = "Con"
        Me.Th_Co_con.UseVisualStyleBackColor = True
        '
        'TH_CAY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Cay)
        Me.Controls.Add(Me.Th_Dang_the_hien)
        Me.Controls.Add(Me.Th_Chuoi_tra_cuu)
        Me.Name = "TH_CAY"
        Me.Size = New System.Drawing.Size(591, 558)
        Me.Th_Dang_the_hien.ResumeLayout(False)
        Me.Th_Dang_the_hien.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cay As System.Windows.Forms.TreeView
    Friend WithEvents Th_Chuoi_tra_cuu As System.Windows.Forms.TextBox
    Friend WithEvents Th_Dang_the_hien As System.Windows.Forms.Panel
    Friend WithEvents Th_Co_lien_ket_nghich As System.Windows.Forms.CheckBox
    Friend WithEvents Th_Co_lien_ket_thuan As System.Windows.Forms.CheckBox
    Friend WithEvents Th_Co_con As System.Windows.Forms.CheckBox

End Class
