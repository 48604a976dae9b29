<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_D_výstup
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
        Me.components = New System.ComponentModel.Container()
        Dim gb_dig_vystup_protokol As System.Windows.Forms.GroupBox
        Dim gb_Digitální_výstup As System.Windows.Forms.GroupBox
        Dim GroupBox1 As System.Windows.Forms.GroupBox
        Dim GroupBox2 As System.Windows.Forms.GroupBox
        Dim GroupBox3 As System.Windows.Forms.GroupBox
        Dim GroupBox4 As System.Windows.Forms.GroupBox
        Dim GroupBox6 As System.Windows.Forms.GroupBox
        Dim GroupBox8 As System.Windows.Forms.GroupBox
        Dim GroupBox9 As System.Windows.Forms.GroupBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_D_výstup))
        Me.rb_dig_vystup_2 = New System.Windows.Forms.RadioButton()
        Me.rb_dig_vystup_1 = New System.Windows.Forms.RadioButton()
        Me.rb_dig_vystup_3 = New System.Windows.Forms.RadioButton()
        Me.rb_dig_off = New System.Windows.Forms.RadioButton()
        Me.rb_dig_on = New System.Windows.Forms.RadioButton()
        Me.nud_Adresa_ADAM = New System.Windows.Forms.NumericUpDown()
        Me.cb_Baudrate_ADAM = New System.Windows.Forms.ComboBox()
        Me.rb_checksum_off = New System.Windows.Forms.RadioButton()
        Me.rb_checksum_on = New System.Windows.Forms.RadioButton()
        Me.cb_Formát_ADAM = New System.Windows.Forms.ComboBox()
        Me.cb_Parity_MODBUS = New System.Windows.Forms.ComboBox()
        Me.cb_Baudrate_MODBUS = New System.Windows.Forms.ComboBox()
        Me.nud_Adresa_MODBUS = New System.Windows.Forms.NumericUpDown()
        Me.gb_Addr = New System.Windows.Forms.GroupBox()
        Me.nud_Adresa = New System.Windows.Forms.NumericUpDown()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.gb_Advantech = New System.Windows.Forms.GroupBox()
        Me.gb_Modbus = New System.Windows.Forms.GroupBox()
        gb_dig_vystup_protokol = New System.Windows.Forms.GroupBox()
        gb_Digitální_výstup = New System.Windows.Forms.GroupBox()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        GroupBox2 = New System.Windows.Forms.GroupBox()
        GroupBox3 = New System.Windows.Forms.GroupBox()
        GroupBox4 = New System.Windows.Forms.GroupBox()
        GroupBox6 = New System.Windows.Forms.GroupBox()
        GroupBox8 = New System.Windows.Forms.GroupBox()
        GroupBox9 = New System.Windows.Forms.GroupBox()
        gb_dig_vystup_protokol.SuspendLayout()
        gb_Digitální_výstup.SuspendLayout()
        GroupBox1.SuspendLayout()
        CType(Me.nud_Adresa_ADAM, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox2.SuspendLayout()
        GroupBox3.SuspendLayout()
        GroupBox4.SuspendLayout()
        GroupBox6.SuspendLayout()
        GroupBox8.SuspendLayout()
        GroupBox9.SuspendLayout()
        CType(Me.nud_Adresa_MODBUS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Addr.SuspendLayout()
        CType(Me.nud_Adresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Advantech.SuspendLayout()
        Me.gb_Modbus.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_dig_vystup_protokol
        '
        gb_dig_vystup_protokol.Controls.Add(Me.rb_dig_vystup_2)
        gb_dig_vystup_protokol.Controls.Add(Me.rb_dig_vystup_1)
        gb_dig_vystup_protokol.Controls.Add(Me.rb_dig_vystup_3)
        resources.ApplyResources(gb_dig_vystup_protokol, "gb_dig_vystup_protokol")
        gb_dig_vystup_protokol.Name = "gb_dig_vystup_protokol"
        gb_dig_vystup_protokol.TabStop = False
        '
        'rb_dig_vystup_2
        '
        resources.ApplyResources(Me.rb_dig_vystup_2, "rb_dig_vystup_2")
        Me.rb_dig_vystup_2.Name = "rb_dig_vystup_2"
        Me.ToolTip.SetToolTip(Me.rb_dig_vystup_2, resources.GetString("rb_dig_vystup_2.ToolTip"))
        Me.rb_dig_vystup_2.UseVisualStyleBackColor = True
        '
        'rb_dig_vystup_1
        '
        Me.rb_dig_vystup_1.Checked = True
        resources.ApplyResources(Me.rb_dig_vystup_1, "rb_dig_vystup_1")
        Me.rb_dig_vystup_1.Name = "rb_dig_vystup_1"
        Me.rb_dig_vystup_1.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_dig_vystup_1, resources.GetString("rb_dig_vystup_1.ToolTip"))
        Me.rb_dig_vystup_1.UseVisualStyleBackColor = True
        '
        'rb_dig_vystup_3
        '
        resources.ApplyResources(Me.rb_dig_vystup_3, "rb_dig_vystup_3")
        Me.rb_dig_vystup_3.Name = "rb_dig_vystup_3"
        Me.rb_dig_vystup_3.UseVisualStyleBackColor = True
        '
        'gb_Digitální_výstup
        '
        gb_Digitální_výstup.Controls.Add(Me.rb_dig_off)
        gb_Digitální_výstup.Controls.Add(Me.rb_dig_on)
        resources.ApplyResources(gb_Digitální_výstup, "gb_Digitální_výstup")
        gb_Digitální_výstup.Name = "gb_Digitální_výstup"
        gb_Digitální_výstup.TabStop = False
        '
        'rb_dig_off
        '
        resources.ApplyResources(Me.rb_dig_off, "rb_dig_off")
        Me.rb_dig_off.Checked = True
        Me.rb_dig_off.Name = "rb_dig_off"
        Me.rb_dig_off.TabStop = True
        Me.rb_dig_off.UseVisualStyleBackColor = True
        '
        'rb_dig_on
        '
        resources.ApplyResources(Me.rb_dig_on, "rb_dig_on")
        Me.rb_dig_on.Name = "rb_dig_on"
        Me.rb_dig_on.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(Me.nud_Adresa_ADAM)
        resources.ApplyResources(GroupBox1, "GroupBox1")
        GroupBox1.Name = "GroupBox1"
        GroupBox1.TabStop = False
        '
        'nud_Adresa_ADAM
        '
        resources.ApplyResources(Me.nud_Adresa_ADAM, "nud_Adresa_ADAM")
        Me.nud_Adresa_ADAM.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_Adresa_ADAM.Name = "nud_Adresa_ADAM"
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(Me.cb_Baudrate_ADAM)
        resources.ApplyResources(GroupBox2, "GroupBox2")
        GroupBox2.Name = "GroupBox2"
        GroupBox2.TabStop = False
        '
        'cb_Baudrate_ADAM
        '
        Me.cb_Baudrate_ADAM.FormattingEnabled = True
        Me.cb_Baudrate_ADAM.Items.AddRange(New Object() {resources.GetString("cb_Baudrate_ADAM.Items"), resources.GetString("cb_Baudrate_ADAM.Items1"), resources.GetString("cb_Baudrate_ADAM.Items2"), resources.GetString("cb_Baudrate_ADAM.Items3"), resources.GetString("cb_Baudrate_ADAM.Items4"), resources.GetString("cb_Baudrate_ADAM.Items5")})
        resources.ApplyResources(Me.cb_Baudrate_ADAM, "cb_Baudrate_ADAM")
        Me.cb_Baudrate_ADAM.Name = "cb_Baudrate_ADAM"
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Me.rb_checksum_off)
        GroupBox3.Controls.Add(Me.rb_checksum_on)
        resources.ApplyResources(GroupBox3, "GroupBox3")
        GroupBox3.Name = "GroupBox3"
        GroupBox3.TabStop = False
        '
        'rb_checksum_off
        '
        resources.ApplyResources(Me.rb_checksum_off, "rb_checksum_off")
        Me.rb_checksum_off.Checked = True
        Me.rb_checksum_off.Name = "rb_checksum_off"
        Me.rb_checksum_off.TabStop = True
        Me.rb_checksum_off.UseVisualStyleBackColor = True
        '
        'rb_checksum_on
        '
        resources.ApplyResources(Me.rb_checksum_on, "rb_checksum_on")
        Me.rb_checksum_on.Name = "rb_checksum_on"
        Me.rb_checksum_on.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(Me.cb_Formát_ADAM)
        resources.ApplyResources(GroupBox4, "GroupBox4")
        GroupBox4.Name = "GroupBox4"
        GroupBox4.TabStop = False
        '
        'cb_Formát_ADAM
        '
        Me.cb_Formát_ADAM.FormattingEnabled = True
        Me.cb_Formát_ADAM.Items.AddRange(New Object() {resources.GetString("cb_Formát_ADAM.Items"), resources.GetString("cb_Formát_ADAM.Items1"), resources.GetString("cb_Formát_ADAM.Items2"), resources.GetString("cb_Formát_ADAM.Items3")})
        resources.ApplyResources(Me.cb_Formát_ADAM, "cb_Formát_ADAM")
        Me.cb_Formát_ADAM.Name = "cb_Formát_ADAM"
        '
        'GroupBox6
        '
        GroupBox6.Controls.Add(Me.cb_Parity_MODBUS)
        resources.ApplyResources(GroupBox6, "GroupBox6")
        GroupBox6.Name = "GroupBox6"
        GroupBox6.TabStop = False
        '
        'cb_Parity_MODBUS
        '
        Me.cb_Parity_MODBUS.FormattingEnabled = True
        Me.cb_Parity_MODBUS.Items.AddRange(New Object() {resources.GetString("cb_Parity_MODBUS.Items"), resources.GetString("cb_Parity_MODBUS.Items1"), resources.GetString("cb_Parity_MODBUS.Items2")})
        resources.ApplyResources(Me.cb_Parity_MODBUS, "cb_Parity_MODBUS")
        Me.cb_Parity_MODBUS.Name = "cb_Parity_MODBUS"
        '
        'GroupBox8
        '
        GroupBox8.Controls.Add(Me.cb_Baudrate_MODBUS)
        resources.ApplyResources(GroupBox8, "GroupBox8")
        GroupBox8.Name = "GroupBox8"
        GroupBox8.TabStop = False
        '
        'cb_Baudrate_MODBUS
        '
        Me.cb_Baudrate_MODBUS.FormattingEnabled = True
        Me.cb_Baudrate_MODBUS.Items.AddRange(New Object() {resources.GetString("cb_Baudrate_MODBUS.Items"), resources.GetString("cb_Baudrate_MODBUS.Items1"), resources.GetString("cb_Baudrate_MODBUS.Items2"), resources.GetString("cb_Baudrate_MODBUS.Items3"), resources.GetString("cb_Baudrate_MODBUS.Items4")})
        resources.ApplyResources(Me.cb_Baudrate_MODBUS, "cb_Baudrate_MODBUS")
        Me.cb_Baudrate_MODBUS.Name = "cb_Baudrate_MODBUS"
        '
        'GroupBox9
        '
        GroupBox9.Controls.Add(Me.nud_Adresa_MODBUS)
        resources.ApplyResources(GroupBox9, "GroupBox9")
        GroupBox9.Name = "GroupBox9"
        GroupBox9.TabStop = False
        '
        'nud_Adresa_MODBUS
        '
        resources.ApplyResources(Me.nud_Adresa_MODBUS, "nud_Adresa_MODBUS")
        Me.nud_Adresa_MODBUS.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_Adresa_MODBUS.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_Adresa_MODBUS.Name = "nud_Adresa_MODBUS"
        Me.nud_Adresa_MODBUS.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gb_Addr
        '
        Me.gb_Addr.Controls.Add(Me.nud_Adresa)
        resources.ApplyResources(Me.gb_Addr, "gb_Addr")
        Me.gb_Addr.Name = "gb_Addr"
        Me.gb_Addr.TabStop = False
        '
        'nud_Adresa
        '
        resources.ApplyResources(Me.nud_Adresa, "nud_Adresa")
        Me.nud_Adresa.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_Adresa.Name = "nud_Adresa"
        Me.ToolTip.SetToolTip(Me.nud_Adresa, resources.GetString("nud_Adresa.ToolTip"))
        '
        'gb_Advantech
        '
        Me.gb_Advantech.Controls.Add(GroupBox4)
        Me.gb_Advantech.Controls.Add(GroupBox3)
        Me.gb_Advantech.Controls.Add(GroupBox2)
        Me.gb_Advantech.Controls.Add(GroupBox1)
        resources.ApplyResources(Me.gb_Advantech, "gb_Advantech")
        Me.gb_Advantech.Name = "gb_Advantech"
        Me.gb_Advantech.TabStop = False
        '
        'gb_Modbus
        '
        Me.gb_Modbus.Controls.Add(GroupBox6)
        Me.gb_Modbus.Controls.Add(GroupBox8)
        Me.gb_Modbus.Controls.Add(GroupBox9)
        resources.ApplyResources(Me.gb_Modbus, "gb_Modbus")
        Me.gb_Modbus.Name = "gb_Modbus"
        Me.gb_Modbus.TabStop = False
        '
        'uc_D_výstup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gb_Modbus)
        Me.Controls.Add(Me.gb_Advantech)
        Me.Controls.Add(Me.gb_Addr)
        Me.Controls.Add(gb_dig_vystup_protokol)
        Me.Controls.Add(gb_Digitální_výstup)
        Me.Name = "uc_D_výstup"
        gb_dig_vystup_protokol.ResumeLayout(False)
        gb_Digitální_výstup.ResumeLayout(False)
        gb_Digitální_výstup.PerformLayout()
        GroupBox1.ResumeLayout(False)
        CType(Me.nud_Adresa_ADAM, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        GroupBox4.ResumeLayout(False)
        GroupBox6.ResumeLayout(False)
        GroupBox8.ResumeLayout(False)
        GroupBox9.ResumeLayout(False)
        CType(Me.nud_Adresa_MODBUS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Addr.ResumeLayout(False)
        CType(Me.nud_Adresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Advantech.ResumeLayout(False)
        Me.gb_Modbus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nud_Adresa As System.Windows.Forms.NumericUpDown
    Friend WithEvents rb_dig_vystup_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_dig_vystup_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_dig_vystup_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_dig_off As System.Windows.Forms.RadioButton
    Friend WithEvents rb_dig_on As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents gb_Advantech As System.Windows.Forms.GroupBox
    Friend WithEvents rb_checksum_off As System.Windows.Forms.RadioButton
    Friend WithEvents rb_checksum_on As System.Windows.Forms.RadioButton
    Friend WithEvents nud_Adresa_ADAM As System.Windows.Forms.NumericUpDown
    Friend WithEvents cb_Baudrate_ADAM As System.Windows.Forms.ComboBox
    Friend WithEvents cb_Formát_ADAM As System.Windows.Forms.ComboBox
    Friend WithEvents gb_Addr As System.Windows.Forms.GroupBox
    Friend WithEvents gb_Modbus As System.Windows.Forms.GroupBox
    Friend WithEvents cb_Parity_MODBUS As System.Windows.Forms.ComboBox
    Friend WithEvents cb_Baudrate_MODBUS As System.Windows.Forms.ComboBox
    Friend WithEvents nud_Adresa_MODBUS As System.Windows.Forms.NumericUpDown

End Class
