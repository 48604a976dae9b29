<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Typ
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
        Me.tb_Typ = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'tb_Typ
        '
        Me.tb_Typ.Location = New System.Drawing.Point(60, 54)
        Me.tb_Typ.MaxLength = 16
        Me.tb_Typ.Name = "tb_Typ"
        Me.tb_Typ.Size = New System.Drawing.Size(151, 20)
        Me.tb_Typ.TabIndex = 0
        '
        'uc_Typ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tb_Typ)
        Me.Name = "uc_Typ"
        Me.Size = New System.Drawing.Size(289, 126)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_Typ As System.Windows.Forms.TextBox

End Class
