<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Nulovací_ofset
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
        Dim Label As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Nulovací_ofset))
        Me.nud_ofset_value = New System.Windows.Forms.NumericUpDown()
        Me.l_jednotka = New System.Windows.Forms.Label()
        Label = New System.Windows.Forms.Label()
        CType(Me.nud_ofset_value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label
        '
        resources.ApplyResources(Label, "Label")
        Label.Name = "Label"
        '
        'nud_ofset_value
        '
        Me.nud_ofset_value.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_ofset_value, "nud_ofset_value")
        Me.nud_ofset_value.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nud_ofset_value.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.nud_ofset_value.Name = "nud_ofset_value"
        '
        'l_jednotka
        '
        resources.ApplyResources(Me.l_jednotka, "l_jednotka")
        Me.l_jednotka.Name = "l_jednotka"
        '
        'uc_Nulovací_ofset
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.l_jednotka)
        Me.Controls.Add(Me.nud_ofset_value)
        Me.Controls.Add(Label)
        Me.Name = "uc_Nulovací_ofset"
        CType(Me.nud_ofset_value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nud_ofset_value As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_jednotka As System.Windows.Forms.Label

End Class
