<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TH_NOI_DUNG_RTF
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
        Me.Th = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'Th
        '
        Me.Th.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Th.Location = New System.Drawing.Point(0, 0)
        Me.Th.Name = "Th"
        Me.Th.Size = New System.Drawing.Size(225, 208)
        Me.Th.TabIndex = 0
        Me.Th.Text = ""
        '
        'TH_NOI_DUNG_RTF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Th)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "TH_NOI_DUNG_RTF"
        Me.Size = New System.Drawing.Size(225, 208)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Th As System.Windows.Forms.RichTextBox
End Class
