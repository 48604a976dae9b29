<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Korekce_citlivosti
    Inherits System.Windows.Forms.UserControl

    'UserControl esquisse la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim l_vzorec As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Korekce_citlivosti))
        Me.tb_aktualni_korekce_l = New System.Windows.Forms.TextBox
        Me.tb_aktualni_korekce_h = New System.Windows.Forms.TextBox
        Me.nud_l = New System.Windows.Forms.NumericUpDown
        Me.nud_h = New System.Windows.Forms.NumericUpDown
        Me.l_l = New System.Windows.Forms.Label
        Me.l_h = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cb_společná_korekce = New System.Windows.Forms.CheckBox
        l_vzorec = New System.Windows.Forms.Label
        CType(Me.nud_l, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_h, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'l_vzorec
        '
        l_vzorec.AccessibleDescription = Nothing
        l_vzorec.AccessibleName = Nothing
        resources.ApplyResources(l_vzorec, "l_vzorec")
        l_vzorec.Font = Nothing
        l_vzorec.Name = "l_vzorec"
        Me.ToolTip.SetToolTip(l_vzorec, resources.GetString("l_vzorec.ToolTip"))
        '
        'tb_aktualni_korekce_l
        '
        Me.tb_aktualni_korekce_l.AccessibleDescription = Nothing
        Me.tb_aktualni_korekce_l.AccessibleName = Nothing
        resources.ApplyResources(Me.tb_aktualni_korekce_l, "tb_aktualni_korekce_l")
        Me.tb_aktualni_korekce_l.BackgroundImage = Nothing
        Me.tb_aktualni_korekce_l.Font = Nothing
        Me.tb_aktualni_korekce_l.Name = "tb_aktualni_korekce_l"
        Me.tb_aktualni_korekce_l.ReadOnly = True
        Me.ToolTip.SetToolTip(Me.tb_aktualni_korekce_l, resources.GetString("tb_aktualni_korekce_l.ToolTip"))
        '
        'tb_aktualni_korekce_h
        '
        Me.tb_aktualni_korekce_h.AccessibleDescription = Nothing
        Me.tb_aktualni_korekce_h.AccessibleName = Nothing
        resources.ApplyResources(Me.tb_aktualni_korekce_h, "tb_aktualni_korekce_h")
        Me.tb_aktualni_korekce_h.BackgroundImage = Nothing
        Me.tb_aktualni_korekce_h.Font = Nothing
        Me.tb_aktualni_korekce_h.Name = "tb_aktualni_korekce_h"
        Me.tb_aktualni_korekce_h.ReadOnly = True
        Me.ToolTip.SetToolTip(Me.tb_aktualni_korekce_h, resources.GetString("tb_aktualni_korekce_h.ToolTip"))
        '
        'nud_l
        '
        Me.nud_l.AccessibleDescription = Nothing
        Me.nud_l.AccessibleName = Nothing
        resources.ApplyResources(Me.nud_l, "nud_l")
        Me.nud_l.DecimalPlaces = 3
        Me.nud_l.Font = Nothing
        Me.nud_l.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nud_l.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_l.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.nud_l.Name = "nud_l"
        Me.ToolTip.SetToolTip(Me.nud_l, resources.GetString("nud_l.ToolTip"))
        Me.nud_l.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_h
        '
        Me.nud_h.AccessibleDescription = Nothing
        Me.nud_h.AccessibleName = Nothing
        resources.ApplyResources(Me.nud_h, "nud_h")
        Me.nud_h.DecimalPlaces = 3
        Me.nud_h.Font = Nothing
        Me.nud_h.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nud_h.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_h.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.nud_h.Name = "nud_h"
        Me.ToolTip.SetToolTip(Me.nud_h, resources.GetString("nud_h.ToolTip"))
        Me.nud_h.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'l_l
        '
        Me.l_l.AccessibleDescription = Nothing
        Me.l_l.AccessibleName = Nothing
        resources.ApplyResources(Me.l_l, "l_l")
        Me.l_l.Font = Nothing
        Me.l_l.Name = "l_l"
        Me.ToolTip.SetToolTip(Me.l_l, resources.GetString("l_l.ToolTip"))
        '
        'l_h
        '
        Me.l_h.AccessibleDescription = Nothing
        Me.l_h.AccessibleName = Nothing
        resources.ApplyResources(Me.l_h, "l_h")
        Me.l_h.Font = Nothing
        Me.l_h.Name = "l_h"
        Me.ToolTip.SetToolTip(Me.l_h, resources.GetString("l_h.ToolTip"))
        '
        'cb_společná_korekce
        '
        Me.cb_společná_korekce.AccessibleDescription = Nothing
        Me.cb_společná_korekce.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_společná_korekce, "cb_společná_korekce")
        Me.cb_společná_korekce.BackgroundImage = Nothing
        Me.cb_společná_korekce.Font = Nothing
        Me.cb_společná_korekce.Name = "cb_společná_korekce"
        Me.ToolTip.SetToolTip(Me.cb_společná_korekce, resources.GetString("cb_společná_korekce.ToolTip"))
        Me.cb_společná_korekce.UseVisualStyleBackColor = True
        '
        'uc_Korekce_citlivosti
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(l_vzorec)
        Me.Controls.Add(Me.cb_společná_korekce)
        Me.Controls.Add(Me.l_l)
        Me.Controls.Add(Me.l_h)
        Me.Controls.Add(Me.tb_aktualni_korekce_l)
        Me.Controls.Add(Me.tb_aktualni_korekce_h)
        Me.Controls.Add(Me.nud_h)
        Me.Controls.Add(Me.nud_l)
        Me.Font = Nothing
        Me.Name = "uc_Korekce_citlivosti"
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        CType(Me.nud_l, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_h, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_aktualni_korekce_l As System.Windows.Forms.TextBox
    Friend WithEvents tb_aktualni_korekce_h As System.Windows.Forms.TextBox
    Friend WithEvents nud_l As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_h As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_l As System.Windows.Forms.Label
    Friend WithEvents l_h As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents cb_společná_korekce As System.Windows.Forms.CheckBox

End Class
