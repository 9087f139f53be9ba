<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TH_NOI_DUNG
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
        Me.Th_Chuoi = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'Th_Chuoi
        '
        Me.Th_Chuoi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Th_Chuoi.Location = New System.Drawing.Point(0, 0)
        Me.Th_Chuoi.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Th_Chuoi.Name = "Th_Chuoi"
        Me.Th_Chuoi.Size = New System.Drawing.Size(884, 508)
        Me.Th_Chuoi.TabIndex = 0
        '
        'TH_NOI_DUNG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Th_Chuoi)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "TH_NOI_DUNG"
        Me.Size = New System.Drawing.Size(884, 508)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Th_Chuoi As System.Windows.Forms.WebBrowser
End Class
