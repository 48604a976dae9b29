<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Jednotka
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
        Dim gb_Output_1 As System.Windows.Forms.GroupBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Jednotka))
        Me.rb_1 = New System.Windows.Forms.RadioButton
        Me.rb_2 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.l_přepočet = New System.Windows.Forms.Label
        gb_Output_1 = New System.Windows.Forms.GroupBox
        gb_Output_1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gb_Output_1
        '
        gb_Output_1.Controls.Add(Me.rb_1)
        gb_Output_1.Controls.Add(Me.rb_2)
        gb_Output_1.Controls.Add(Me.NumericUpDown1)
        gb_Output_1.Controls.Add(Me.TextBox1)
        gb_Output_1.Controls.Add(Me.ComboBox1)
        gb_Output_1.Controls.Add(Me.l_přepočet)
        resources.ApplyResources(gb_Output_1, "gb_Output_1")
        gb_Output_1.Name = "gb_Output_1"
        gb_Output_1.TabStop = False
        '
        'rb_1
        '
        resources.ApplyResources(Me.rb_1, "rb_1")
        Me.rb_1.Checked = True
        Me.rb_1.Name = "rb_1"
        Me.rb_1.TabStop = True
        Me.rb_1.UseVisualStyleBackColor = True
        '
        'rb_2
        '
        resources.ApplyResources(Me.rb_2, "rb_2")
        Me.rb_2.Name = "rb_2"
        Me.rb_2.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4"), resources.GetString("ComboBox1.Items5"), resources.GetString("ComboBox1.Items6"), resources.GetString("ComboBox1.Items7"), resources.GetString("ComboBox1.Items8"), resources.GetString("ComboBox1.Items9"), resources.GetString("ComboBox1.Items10"), resources.GetString("ComboBox1.Items11")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'l_přepočet
        '
        resources.ApplyResources(Me.l_přepočet, "l_přepočet")
        Me.l_přepočet.Name = "l_přepočet"
        '
        'uc_Jednotka
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(gb_Output_1)
        Me.Name = "uc_Jednotka"
        gb_Output_1.ResumeLayout(False)
        gb_Output_1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    Friend WithEvents l_přepočet As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rb_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_1 As System.Windows.Forms.RadioButton

End Class
