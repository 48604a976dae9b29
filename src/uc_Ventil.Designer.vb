<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Ventil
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Ventil))
        Me.nud_min = New System.Windows.Forms.NumericUpDown
        Me.nud_hod = New System.Windows.Forms.NumericUpDown
        Me.rb_Q1_no = New System.Windows.Forms.RadioButton
        Me.rb_Q1_yes = New System.Windows.Forms.RadioButton
        Me.nud_Q1 = New System.Windows.Forms.NumericUpDown
        Me.rb_off = New System.Windows.Forms.RadioButton
        Me.rb_on = New System.Windows.Forms.RadioButton
        Me.rb_nulovani_hned_off = New System.Windows.Forms.RadioButton
        Me.rb_nulovani_hned_on = New System.Windows.Forms.RadioButton
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim gb_Interval As System.Windows.Forms.GroupBox
        Dim gb_Flash As System.Windows.Forms.GroupBox
        Dim Label4 As System.Windows.Forms.Label
        Dim bg_Funkce As System.Windows.Forms.GroupBox
        Dim gb_Ini As System.Windows.Forms.GroupBox
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        gb_Interval = New System.Windows.Forms.GroupBox
        gb_Flash = New System.Windows.Forms.GroupBox
        Label4 = New System.Windows.Forms.Label
        bg_Funkce = New System.Windows.Forms.GroupBox
        gb_Ini = New System.Windows.Forms.GroupBox
        gb_Interval.SuspendLayout()
        CType(Me.nud_min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_hod, System.ComponentModel.ISupportInitialize).BeginInit()
        gb_Flash.SuspendLayout()
        CType(Me.nud_Q1, System.ComponentModel.ISupportInitialize).BeginInit()
        bg_Funkce.SuspendLayout()
        gb_Ini.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'gb_Interval
        '
        gb_Interval.Controls.Add(Label2)
        gb_Interval.Controls.Add(Label1)
        gb_Interval.Controls.Add(Me.nud_min)
        gb_Interval.Controls.Add(Me.nud_hod)
        resources.ApplyResources(gb_Interval, "gb_Interval")
        gb_Interval.Name = "gb_Interval"
        gb_Interval.TabStop = False
        '
        'nud_min
        '
        resources.ApplyResources(Me.nud_min, "nud_min")
        Me.nud_min.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_min.Name = "nud_min"
        Me.nud_min.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'nud_hod
        '
        resources.ApplyResources(Me.nud_hod, "nud_hod")
        Me.nud_hod.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_hod.Name = "nud_hod"
        '
        'gb_Flash
        '
        gb_Flash.Controls.Add(Me.rb_Q1_no)
        gb_Flash.Controls.Add(Me.rb_Q1_yes)
        gb_Flash.Controls.Add(Label4)
        gb_Flash.Controls.Add(Me.nud_Q1)
        resources.ApplyResources(gb_Flash, "gb_Flash")
        gb_Flash.Name = "gb_Flash"
        gb_Flash.TabStop = False
        '
        'rb_Q1_no
        '
        resources.ApplyResources(Me.rb_Q1_no, "rb_Q1_no")
        Me.rb_Q1_no.Name = "rb_Q1_no"
        Me.rb_Q1_no.UseVisualStyleBackColor = True
        '
        'rb_Q1_yes
        '
        resources.ApplyResources(Me.rb_Q1_yes, "rb_Q1_yes")
        Me.rb_Q1_yes.Checked = True
        Me.rb_Q1_yes.Name = "rb_Q1_yes"
        Me.rb_Q1_yes.TabStop = True
        Me.rb_Q1_yes.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Label4, "Label4")
        Label4.Name = "Label4"
        '
        'nud_Q1
        '
        resources.ApplyResources(Me.nud_Q1, "nud_Q1")
        Me.nud_Q1.Name = "nud_Q1"
        Me.nud_Q1.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'bg_Funkce
        '
        bg_Funkce.Controls.Add(Me.rb_off)
        bg_Funkce.Controls.Add(Me.rb_on)
        resources.ApplyResources(bg_Funkce, "bg_Funkce")
        bg_Funkce.Name = "bg_Funkce"
        bg_Funkce.TabStop = False
        '
        'rb_off
        '
        resources.ApplyResources(Me.rb_off, "rb_off")
        Me.rb_off.Checked = True
        Me.rb_off.Name = "rb_off"
        Me.rb_off.TabStop = True
        Me.rb_off.UseVisualStyleBackColor = True
        '
        'rb_on
        '
        resources.ApplyResources(Me.rb_on, "rb_on")
        Me.rb_on.Name = "rb_on"
        Me.rb_on.TabStop = True
        Me.rb_on.UseVisualStyleBackColor = True
        '
        'gb_Ini
        '
        gb_Ini.Controls.Add(Me.rb_nulovani_hned_off)
        gb_Ini.Controls.Add(Me.rb_nulovani_hned_on)
        resources.ApplyResources(gb_Ini, "gb_Ini")
        gb_Ini.Name = "gb_Ini"
        gb_Ini.TabStop = False
        '
        'rb_nulovani_hned_off
        '
        resources.ApplyResources(Me.rb_nulovani_hned_off, "rb_nulovani_hned_off")
        Me.rb_nulovani_hned_off.Checked = True
        Me.rb_nulovani_hned_off.Name = "rb_nulovani_hned_off"
        Me.rb_nulovani_hned_off.TabStop = True
        Me.rb_nulovani_hned_off.UseVisualStyleBackColor = True
        '
        'rb_nulovani_hned_on
        '
        resources.ApplyResources(Me.rb_nulovani_hned_on, "rb_nulovani_hned_on")
        Me.rb_nulovani_hned_on.Name = "rb_nulovani_hned_on"
        Me.rb_nulovani_hned_on.UseVisualStyleBackColor = True
        '
        'uc_Ventil
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(gb_Ini)
        Me.Controls.Add(bg_Funkce)
        Me.Controls.Add(gb_Flash)
        Me.Controls.Add(gb_Interval)
        Me.Name = "uc_Ventil"
        gb_Interval.ResumeLayout(False)
        gb_Interval.PerformLayout()
        CType(Me.nud_min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_hod, System.ComponentModel.ISupportInitialize).EndInit()
        gb_Flash.ResumeLayout(False)
        gb_Flash.PerformLayout()
        CType(Me.nud_Q1, System.ComponentModel.ISupportInitialize).EndInit()
        bg_Funkce.ResumeLayout(False)
        bg_Funkce.PerformLayout()
        gb_Ini.ResumeLayout(False)
        gb_Ini.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nud_min As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_hod As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Q1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rb_off As System.Windows.Forms.RadioButton
    Friend WithEvents rb_on As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Q1_no As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Q1_yes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_nulovani_hned_off As System.Windows.Forms.RadioButton
    Friend WithEvents rb_nulovani_hned_on As System.Windows.Forms.RadioButton

End Class
