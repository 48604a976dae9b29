<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Limity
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
        Dim l_nadpis As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Limity))
        Me.nud_max_high = New System.Windows.Forms.NumericUpDown()
        Me.nud_max_low = New System.Windows.Forms.NumericUpDown()
        Me.nud_kalib_high = New System.Windows.Forms.NumericUpDown()
        Me.nud_kalib_low = New System.Windows.Forms.NumericUpDown()
        Me.l_jednotka_1 = New System.Windows.Forms.Label()
        Me.l_jednotka_2 = New System.Windows.Forms.Label()
        Me.l_jednotka_3 = New System.Windows.Forms.Label()
        Me.l_jednotka_4 = New System.Windows.Forms.Label()
        l_nadpis = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        CType(Me.nud_max_high, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_max_low, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_kalib_high, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_kalib_low, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'l_nadpis
        '
        resources.ApplyResources(l_nadpis, "l_nadpis")
        l_nadpis.Name = "l_nadpis"
        '
        'Label5
        '
        Label5.Image = My.Resources.Resources.limit
        resources.ApplyResources(Label5, "Label5")
        Label5.Name = "Label5"
        '
        'Label6
        '
        Label6.Image = My.Resources.Resources.kalib
        resources.ApplyResources(Label6, "Label6")
        Label6.Name = "Label6"
        '
        'nud_max_high
        '
        Me.nud_max_high.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_max_high, "nud_max_high")
        Me.nud_max_high.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nud_max_high.Minimum = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        Me.nud_max_high.Name = "nud_max_high"
        '
        'nud_max_low
        '
        Me.nud_max_low.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_max_low, "nud_max_low")
        Me.nud_max_low.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nud_max_low.Minimum = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        Me.nud_max_low.Name = "nud_max_low"
        '
        'nud_kalib_high
        '
        Me.nud_kalib_high.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_kalib_high, "nud_kalib_high")
        Me.nud_kalib_high.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nud_kalib_high.Minimum = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        Me.nud_kalib_high.Name = "nud_kalib_high"
        '
        'nud_kalib_low
        '
        Me.nud_kalib_low.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_kalib_low, "nud_kalib_low")
        Me.nud_kalib_low.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nud_kalib_low.Minimum = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        Me.nud_kalib_low.Name = "nud_kalib_low"
        '
        'l_jednotka_1
        '
        resources.ApplyResources(Me.l_jednotka_1, "l_jednotka_1")
        Me.l_jednotka_1.Name = "l_jednotka_1"
        '
        'l_jednotka_2
        '
        resources.ApplyResources(Me.l_jednotka_2, "l_jednotka_2")
        Me.l_jednotka_2.Name = "l_jednotka_2"
        '
        'l_jednotka_3
        '
        resources.ApplyResources(Me.l_jednotka_3, "l_jednotka_3")
        Me.l_jednotka_3.Name = "l_jednotka_3"
        '
        'l_jednotka_4
        '
        resources.ApplyResources(Me.l_jednotka_4, "l_jednotka_4")
        Me.l_jednotka_4.Name = "l_jednotka_4"
        '
        'uc_Limity
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label5)
        Me.Controls.Add(l_nadpis)
        Me.Controls.Add(Me.l_jednotka_4)
        Me.Controls.Add(Me.l_jednotka_3)
        Me.Controls.Add(Me.l_jednotka_2)
        Me.Controls.Add(Me.l_jednotka_1)
        Me.Controls.Add(Me.nud_kalib_low)
        Me.Controls.Add(Me.nud_kalib_high)
        Me.Controls.Add(Me.nud_max_low)
        Me.Controls.Add(Me.nud_max_high)
        Me.Name = "uc_Limity"
        CType(Me.nud_max_high, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_max_low, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_kalib_high, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_kalib_low, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nud_max_high As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_max_low As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_kalib_high As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_kalib_low As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_jednotka_1 As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_2 As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_3 As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_4 As System.Windows.Forms.Label

End Class
