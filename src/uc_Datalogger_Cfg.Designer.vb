<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Datalogger_Cfg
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
        Dim gb_Funkce As System.Windows.Forms.GroupBox
        Dim gb_Interval As System.Windows.Forms.GroupBox
        Dim gb_Logger As System.Windows.Forms.GroupBox
        Dim gb_Start As System.Windows.Forms.GroupBox
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Datalogger_Cfg))
        Me.nud_min = New System.Windows.Forms.NumericUpDown()
        Me.nud_hod = New System.Windows.Forms.NumericUpDown()
        Me.nud_sec = New System.Windows.Forms.NumericUpDown()
        Me.rb_off = New System.Windows.Forms.RadioButton()
        Me.rb_on = New System.Windows.Forms.RadioButton()
        Me.rb_z1 = New System.Windows.Forms.RadioButton()
        Me.rb_z0 = New System.Windows.Forms.RadioButton()
        Me.rb_Y = New System.Windows.Forms.RadioButton()
        Me.rb_X = New System.Windows.Forms.RadioButton()
        gb_Interval = New System.Windows.Forms.GroupBox()
        Label3 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        gb_Funkce = New System.Windows.Forms.GroupBox()
        gb_Start = New System.Windows.Forms.GroupBox()
        gb_Logger = New System.Windows.Forms.GroupBox()
        gb_Interval.SuspendLayout()
        CType(Me.nud_min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_hod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_sec, System.ComponentModel.ISupportInitialize).BeginInit()
        gb_Funkce.SuspendLayout()
        gb_Start.SuspendLayout()
        gb_Logger.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_Interval
        '
        gb_Interval.Controls.Add(Label3)
        gb_Interval.Controls.Add(Label2)
        gb_Interval.Controls.Add(Label1)
        gb_Interval.Controls.Add(Me.nud_min)
        gb_Interval.Controls.Add(Me.nud_hod)
        gb_Interval.Controls.Add(Me.nud_sec)
        resources.ApplyResources(gb_Interval, "gb_Interval")
        gb_Interval.Name = "gb_Interval"
        gb_Interval.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'nud_min
        '
        resources.ApplyResources(Me.nud_min, "nud_min")
        Me.nud_min.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_min.Name = "nud_min"
        '
        'nud_hod
        '
        resources.ApplyResources(Me.nud_hod, "nud_hod")
        Me.nud_hod.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_hod.Name = "nud_hod"
        '
        'nud_sec
        '
        resources.ApplyResources(Me.nud_sec, "nud_sec")
        Me.nud_sec.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_sec.Name = "nud_sec"
        '
        'gb_Funkce
        '
        gb_Funkce.Controls.Add(Me.rb_off)
        gb_Funkce.Controls.Add(Me.rb_on)
        resources.ApplyResources(gb_Funkce, "gb_Funkce")
        gb_Funkce.Name = "gb_Funkce"
        gb_Funkce.TabStop = False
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
        Me.rb_on.UseVisualStyleBackColor = True
        '
        'gb_Start
        '
        gb_Start.Controls.Add(Me.rb_z1)
        gb_Start.Controls.Add(Me.rb_z0)
        resources.ApplyResources(gb_Start, "gb_Start")
        gb_Start.Name = "gb_Start"
        gb_Start.TabStop = False
        '
        'rb_z1
        '
        resources.ApplyResources(Me.rb_z1, "rb_z1")
        Me.rb_z1.Checked = True
        Me.rb_z1.Name = "rb_z1"
        Me.rb_z1.TabStop = True
        Me.rb_z1.UseVisualStyleBackColor = True
        '
        'rb_z0
        '
        resources.ApplyResources(Me.rb_z0, "rb_z0")
        Me.rb_z0.Name = "rb_z0"
        Me.rb_z0.UseVisualStyleBackColor = True
        '
        'gb_Logger
        '
        gb_Logger.Controls.Add(Me.rb_Y)
        gb_Logger.Controls.Add(Me.rb_X)
        resources.ApplyResources(gb_Logger, "gb_Logger")
        gb_Logger.Name = "gb_Logger"
        gb_Logger.TabStop = False
        '
        'rb_Y
        '
        resources.ApplyResources(Me.rb_Y, "rb_Y")
        Me.rb_Y.Name = "rb_Y"
        Me.rb_Y.UseVisualStyleBackColor = True
        '
        'rb_X
        '
        resources.ApplyResources(Me.rb_X, "rb_X")
        Me.rb_X.Checked = True
        Me.rb_X.Name = "rb_X"
        Me.rb_X.TabStop = True
        Me.rb_X.UseVisualStyleBackColor = True
        '
        'uc_Datalogger_Cfg
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(gb_Logger)
        Me.Controls.Add(gb_Start)
        Me.Controls.Add(gb_Funkce)
        Me.Controls.Add(gb_Interval)
        Me.Name = "uc_Datalogger_Cfg"
        gb_Interval.ResumeLayout(False)
        gb_Interval.PerformLayout()
        CType(Me.nud_min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_hod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_sec, System.ComponentModel.ISupportInitialize).EndInit()
        gb_Funkce.ResumeLayout(False)
        gb_Funkce.PerformLayout()
        gb_Start.ResumeLayout(False)
        gb_Start.PerformLayout()
        gb_Logger.ResumeLayout(False)
        gb_Logger.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nud_sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_min As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_hod As System.Windows.Forms.NumericUpDown
    Friend WithEvents rb_off As System.Windows.Forms.RadioButton
    Friend WithEvents rb_on As System.Windows.Forms.RadioButton
    Friend WithEvents rb_z1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_z0 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Y As System.Windows.Forms.RadioButton
    Friend WithEvents rb_X As System.Windows.Forms.RadioButton

End Class
