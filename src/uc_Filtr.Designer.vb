<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Filtr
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
        Dim GroupBox_Funkce As System.Windows.Forms.GroupBox
        Dim Label As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Filtr))
        Me.RadioButton_off = New System.Windows.Forms.RadioButton
        Me.RadioButton_on = New System.Windows.Forms.RadioButton
        Me.nud_k = New System.Windows.Forms.NumericUpDown
        Me.GroupBox_Hodnota = New System.Windows.Forms.GroupBox
        Me.nud_tau = New System.Windows.Forms.NumericUpDown
        GroupBox_Funkce = New System.Windows.Forms.GroupBox
        Label = New System.Windows.Forms.Label
        GroupBox_Funkce.SuspendLayout()
        CType(Me.nud_k, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Hodnota.SuspendLayout()
        CType(Me.nud_tau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox_Funkce
        '
        resources.ApplyResources(GroupBox_Funkce, "GroupBox_Funkce")
        GroupBox_Funkce.Controls.Add(Me.RadioButton_off)
        GroupBox_Funkce.Controls.Add(Me.RadioButton_on)
        GroupBox_Funkce.Name = "GroupBox_Funkce"
        GroupBox_Funkce.TabStop = False
        '
        'RadioButton_off
        '
        resources.ApplyResources(Me.RadioButton_off, "RadioButton_off")
        Me.RadioButton_off.Checked = True
        Me.RadioButton_off.Name = "RadioButton_off"
        Me.RadioButton_off.TabStop = True
        Me.RadioButton_off.UseVisualStyleBackColor = True
        '
        'RadioButton_on
        '
        resources.ApplyResources(Me.RadioButton_on, "RadioButton_on")
        Me.RadioButton_on.Name = "RadioButton_on"
        Me.RadioButton_on.TabStop = True
        Me.RadioButton_on.UseVisualStyleBackColor = True
        '
        'Label
        '
        resources.ApplyResources(Label, "Label")
        Label.Name = "Label"
        '
        'nud_k
        '
        Me.nud_k.DecimalPlaces = 3
        Me.nud_k.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.nud_k, "nud_k")
        Me.nud_k.Maximum = New Decimal(New Integer() {999, 0, 0, 196608})
        Me.nud_k.Name = "nud_k"
        '
        'GroupBox_Hodnota
        '
        resources.ApplyResources(Me.GroupBox_Hodnota, "GroupBox_Hodnota")
        Me.GroupBox_Hodnota.Controls.Add(Me.nud_tau)
        Me.GroupBox_Hodnota.Controls.Add(Me.nud_k)
        Me.GroupBox_Hodnota.Controls.Add(Label)
        Me.GroupBox_Hodnota.Name = "GroupBox_Hodnota"
        Me.GroupBox_Hodnota.TabStop = False
        '
        'nud_tau
        '
        Me.nud_tau.DecimalPlaces = 1
        Me.nud_tau.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.nud_tau, "nud_tau")
        Me.nud_tau.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nud_tau.Name = "nud_tau"
        '
        'uc_Filtr
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox_Hodnota)
        Me.Controls.Add(GroupBox_Funkce)
        Me.Name = "uc_Filtr"
        GroupBox_Funkce.ResumeLayout(False)
        GroupBox_Funkce.PerformLayout()
        CType(Me.nud_k, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Hodnota.ResumeLayout(False)
        Me.GroupBox_Hodnota.PerformLayout()
        CType(Me.nud_tau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadioButton_on As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_off As System.Windows.Forms.RadioButton
    Friend WithEvents nud_k As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox_Hodnota As System.Windows.Forms.GroupBox
    Friend WithEvents nud_tau As System.Windows.Forms.NumericUpDown

End Class
