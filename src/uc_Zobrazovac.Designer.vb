<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Zobrazovač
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Zobrazovač))
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Me.ImageList_Graf = New System.Windows.Forms.ImageList(Me.components)
        Me.nud_E_L = New System.Windows.Forms.NumericUpDown
        Me.nud_E_H = New System.Windows.Forms.NumericUpDown
        Me.nud_p_L = New System.Windows.Forms.NumericUpDown
        Me.nud_p_H = New System.Windows.Forms.NumericUpDown
        Me.l_E_input = New System.Windows.Forms.Label
        Me.l_E_input_2 = New System.Windows.Forms.Label
        Me.l_jednotka_X1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.l_jednotka_X2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Graf = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(Me.nud_E_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_E_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_p_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_p_H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Label4.AccessibleDescription = Nothing
        Label4.AccessibleName = Nothing
        resources.ApplyResources(Label4, "Label4")
        Label4.Font = Nothing
        Label4.Name = "Label4"
        '
        'Label5
        '
        Label5.AccessibleDescription = Nothing
        Label5.AccessibleName = Nothing
        resources.ApplyResources(Label5, "Label5")
        Label5.Font = Nothing
        Label5.Name = "Label5"
        '
        'Label6
        '
        Label6.AccessibleDescription = Nothing
        Label6.AccessibleName = Nothing
        resources.ApplyResources(Label6, "Label6")
        Label6.Font = Nothing
        Label6.Name = "Label6"
        '
        'Label7
        '
        Label7.AccessibleDescription = Nothing
        Label7.AccessibleName = Nothing
        resources.ApplyResources(Label7, "Label7")
        Label7.Font = Nothing
        Label7.Name = "Label7"
        '
        'Label1
        '
        Label1.AccessibleDescription = Nothing
        Label1.AccessibleName = Nothing
        resources.ApplyResources(Label1, "Label1")
        Label1.Font = Nothing
        Label1.Name = "Label1"
        '
        'ImageList_Graf
        '
        Me.ImageList_Graf.ImageStream = CType(resources.GetObject("ImageList_Graf.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Graf.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Graf.Images.SetKeyName(0, "a_vstup_1.GIF")
        Me.ImageList_Graf.Images.SetKeyName(1, "a_vstup_2.GIF")
        '
        'nud_E_L
        '
        Me.nud_E_L.AccessibleDescription = Nothing
        Me.nud_E_L.AccessibleName = Nothing
        resources.ApplyResources(Me.nud_E_L, "nud_E_L")
        Me.nud_E_L.DecimalPlaces = 1
        Me.nud_E_L.Font = Nothing
        Me.nud_E_L.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nud_E_L.Name = "nud_E_L"
        Me.nud_E_L.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'nud_E_H
        '
        Me.nud_E_H.AccessibleDescription = Nothing
        Me.nud_E_H.AccessibleName = Nothing
        resources.ApplyResources(Me.nud_E_H, "nud_E_H")
        Me.nud_E_H.DecimalPlaces = 1
        Me.nud_E_H.Font = Nothing
        Me.nud_E_H.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nud_E_H.Name = "nud_E_H"
        Me.nud_E_H.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'nud_p_L
        '
        Me.nud_p_L.AccessibleDescription = Nothing
        Me.nud_p_L.AccessibleName = Nothing
        resources.ApplyResources(Me.nud_p_L, "nud_p_L")
        Me.nud_p_L.DecimalPlaces = 2
        Me.nud_p_L.Font = Nothing
        Me.nud_p_L.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_p_L.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.nud_p_L.Name = "nud_p_L"
        '
        'nud_p_H
        '
        Me.nud_p_H.AccessibleDescription = Nothing
        Me.nud_p_H.AccessibleName = Nothing
        resources.ApplyResources(Me.nud_p_H, "nud_p_H")
        Me.nud_p_H.DecimalPlaces = 2
        Me.nud_p_H.Font = Nothing
        Me.nud_p_H.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_p_H.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.nud_p_H.Name = "nud_p_H"
        Me.nud_p_H.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'l_E_input
        '
        Me.l_E_input.AccessibleDescription = Nothing
        Me.l_E_input.AccessibleName = Nothing
        resources.ApplyResources(Me.l_E_input, "l_E_input")
        Me.l_E_input.Font = Nothing
        Me.l_E_input.Name = "l_E_input"
        '
        'l_E_input_2
        '
        Me.l_E_input_2.AccessibleDescription = Nothing
        Me.l_E_input_2.AccessibleName = Nothing
        resources.ApplyResources(Me.l_E_input_2, "l_E_input_2")
        Me.l_E_input_2.Font = Nothing
        Me.l_E_input_2.Name = "l_E_input_2"
        '
        'l_jednotka_X1
        '
        Me.l_jednotka_X1.AccessibleDescription = Nothing
        Me.l_jednotka_X1.AccessibleName = Nothing
        resources.ApplyResources(Me.l_jednotka_X1, "l_jednotka_X1")
        Me.l_jednotka_X1.Font = Nothing
        Me.l_jednotka_X1.Name = "l_jednotka_X1"
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleDescription = Nothing
        Me.ComboBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackgroundImage = Nothing
        Me.ComboBox1.DisplayMember = "2"
        Me.ComboBox1.Font = Nothing
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4"), resources.GetString("ComboBox1.Items5"), resources.GetString("ComboBox1.Items6"), resources.GetString("ComboBox1.Items7"), resources.GetString("ComboBox1.Items8"), resources.GetString("ComboBox1.Items9"), resources.GetString("ComboBox1.Items10")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'l_jednotka_X2
        '
        Me.l_jednotka_X2.AccessibleDescription = Nothing
        Me.l_jednotka_X2.AccessibleName = Nothing
        resources.ApplyResources(Me.l_jednotka_X2, "l_jednotka_X2")
        Me.l_jednotka_X2.Font = Nothing
        Me.l_jednotka_X2.Name = "l_jednotka_X2"
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleDescription = Nothing
        Me.TextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackgroundImage = Nothing
        Me.TextBox1.Font = Nothing
        Me.TextBox1.Name = "TextBox1"
        '
        'Graf
        '
        Me.Graf.AccessibleDescription = Nothing
        Me.Graf.AccessibleName = Nothing
        resources.ApplyResources(Me.Graf, "Graf")
        Me.Graf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Graf.Font = Nothing
        Me.Graf.ImageList = Me.ImageList_Graf
        Me.Graf.Name = "Graf"
        '
        'uc_Zobrazovač
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.l_jednotka_X2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.l_jednotka_X1)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Me.l_E_input_2)
        Me.Controls.Add(Me.l_E_input)
        Me.Controls.Add(Me.nud_p_H)
        Me.Controls.Add(Me.nud_p_L)
        Me.Controls.Add(Me.nud_E_H)
        Me.Controls.Add(Me.nud_E_L)
        Me.Controls.Add(Me.Graf)
        Me.Font = Nothing
        Me.Name = "uc_Zobrazovač"
        CType(Me.nud_E_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_E_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_p_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_p_H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Graf As System.Windows.Forms.Label
    Friend WithEvents ImageList_Graf As System.Windows.Forms.ImageList
    Friend WithEvents nud_E_L As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_E_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_p_L As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_p_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_E_input As System.Windows.Forms.Label
    Friend WithEvents l_E_input_2 As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_X1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents l_jednotka_X2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

End Class
