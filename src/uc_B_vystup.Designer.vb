<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_B_výstup
    Inherits System.Windows.Forms.UserControl

    'UserControl ovrská Dispose pro uvolnění seznamu komponent.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno Návrhářem komponent
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující procedura je vyžadovaná návrhářem komponent
    'Může být modifikována pomocí návrháře komponent. 
    'Neupravovávejte ji za použití editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label_LED_Num As System.Windows.Forms.Label
        Dim Label_směr As System.Windows.Forms.Label
        Dim Label_hystereze As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_B_výstup))
        Me.nud_Hrana_1 = New System.Windows.Forms.NumericUpDown
        Me.nud_Hrana_2 = New System.Windows.Forms.NumericUpDown
        Me.nud_Hrana_3 = New System.Windows.Forms.NumericUpDown
        Me.nud_Hrana_4 = New System.Windows.Forms.NumericUpDown
        Me.nud_Hystereze_1 = New System.Windows.Forms.NumericUpDown
        Me.nud_Hystereze_2 = New System.Windows.Forms.NumericUpDown
        Me.nud_Hystereze_3 = New System.Windows.Forms.NumericUpDown
        Me.nud_Hystereze_4 = New System.Windows.Forms.NumericUpDown
        Me.ImageList_Prubeh = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.l_off = New System.Windows.Forms.Label
        Me.ImageList_Popis = New System.Windows.Forms.ImageList(Me.components)
        Me.l_on = New System.Windows.Forms.Label
        Me.Label_Hrana_4 = New System.Windows.Forms.Label
        Me.Label_Hrana_3 = New System.Windows.Forms.Label
        Me.Label_Hrana_2 = New System.Windows.Forms.Label
        Me.Label_Hrana_1 = New System.Windows.Forms.Label
        Me.Label_Init = New System.Windows.Forms.Label
        Me.ImageList_Init = New System.Windows.Forms.ImageList(Me.components)
        Me.l_on2 = New System.Windows.Forms.Label
        Me.l_off2 = New System.Windows.Forms.Label
        Me.Label_Jednotka_Hrana = New System.Windows.Forms.Label
        Me.Label_Jednotka_Hystereze = New System.Windows.Forms.Label
        Label_LED_Num = New System.Windows.Forms.Label
        Label_směr = New System.Windows.Forms.Label
        Label_hystereze = New System.Windows.Forms.Label
        CType(Me.nud_Hrana_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hrana_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hrana_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hrana_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hystereze_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hystereze_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hystereze_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hystereze_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_LED_Num
        '
        resources.ApplyResources(Label_LED_Num, "Label_LED_Num")
        Label_LED_Num.Name = "Label_LED_Num"
        '
        'Label_směr
        '
        resources.ApplyResources(Label_směr, "Label_směr")
        Label_směr.Name = "Label_směr"
        '
        'Label_hystereze
        '
        resources.ApplyResources(Label_hystereze, "Label_hystereze")
        Label_hystereze.Name = "Label_hystereze"
        '
        'nud_Hrana_1
        '
        Me.nud_Hrana_1.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hrana_1, "nud_Hrana_1")
        Me.nud_Hrana_1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Hrana_1.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.nud_Hrana_1.Name = "nud_Hrana_1"
        Me.ToolTip.SetToolTip(Me.nud_Hrana_1, resources.GetString("nud_Hrana_1.ToolTip"))
        '
        'nud_Hrana_2
        '
        Me.nud_Hrana_2.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hrana_2, "nud_Hrana_2")
        Me.nud_Hrana_2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Hrana_2.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.nud_Hrana_2.Name = "nud_Hrana_2"
        Me.ToolTip.SetToolTip(Me.nud_Hrana_2, resources.GetString("nud_Hrana_2.ToolTip"))
        '
        'nud_Hrana_3
        '
        Me.nud_Hrana_3.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hrana_3, "nud_Hrana_3")
        Me.nud_Hrana_3.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Hrana_3.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.nud_Hrana_3.Name = "nud_Hrana_3"
        Me.ToolTip.SetToolTip(Me.nud_Hrana_3, resources.GetString("nud_Hrana_3.ToolTip"))
        '
        'nud_Hrana_4
        '
        Me.nud_Hrana_4.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hrana_4, "nud_Hrana_4")
        Me.nud_Hrana_4.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Hrana_4.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.nud_Hrana_4.Name = "nud_Hrana_4"
        Me.ToolTip.SetToolTip(Me.nud_Hrana_4, resources.GetString("nud_Hrana_4.ToolTip"))
        '
        'nud_Hystereze_1
        '
        Me.nud_Hystereze_1.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hystereze_1, "nud_Hystereze_1")
        Me.nud_Hystereze_1.Name = "nud_Hystereze_1"
        Me.ToolTip.SetToolTip(Me.nud_Hystereze_1, resources.GetString("nud_Hystereze_1.ToolTip"))
        Me.nud_Hystereze_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_Hystereze_2
        '
        Me.nud_Hystereze_2.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hystereze_2, "nud_Hystereze_2")
        Me.nud_Hystereze_2.Name = "nud_Hystereze_2"
        Me.ToolTip.SetToolTip(Me.nud_Hystereze_2, resources.GetString("nud_Hystereze_2.ToolTip"))
        Me.nud_Hystereze_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_Hystereze_3
        '
        Me.nud_Hystereze_3.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hystereze_3, "nud_Hystereze_3")
        Me.nud_Hystereze_3.Name = "nud_Hystereze_3"
        Me.ToolTip.SetToolTip(Me.nud_Hystereze_3, resources.GetString("nud_Hystereze_3.ToolTip"))
        Me.nud_Hystereze_3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_Hystereze_4
        '
        Me.nud_Hystereze_4.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Hystereze_4, "nud_Hystereze_4")
        Me.nud_Hystereze_4.Name = "nud_Hystereze_4"
        Me.ToolTip.SetToolTip(Me.nud_Hystereze_4, resources.GetString("nud_Hystereze_4.ToolTip"))
        Me.nud_Hystereze_4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ImageList_Prubeh
        '
        Me.ImageList_Prubeh.ImageStream = CType(resources.GetObject("ImageList_Prubeh.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Prubeh.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Prubeh.Images.SetKeyName(0, "2stv-c.gif")
        Me.ImageList_Prubeh.Images.SetKeyName(1, "2stv-a.gif")
        Me.ImageList_Prubeh.Images.SetKeyName(2, "2stv-b.gif")
        '
        'l_off
        '
        Me.l_off.ImageList = Me.ImageList_Popis
        resources.ApplyResources(Me.l_off, "l_off")
        Me.l_off.Name = "l_off"
        Me.ToolTip.SetToolTip(Me.l_off, resources.GetString("l_off.ToolTip"))
        '
        'ImageList_Popis
        '
        Me.ImageList_Popis.ImageStream = CType(resources.GetObject("ImageList_Popis.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Popis.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Popis.Images.SetKeyName(0, "led-on.gif")
        Me.ImageList_Popis.Images.SetKeyName(1, "led-off.gif")
        Me.ImageList_Popis.Images.SetKeyName(2, "toc_off2.gif")
        Me.ImageList_Popis.Images.SetKeyName(3, "toc_on2.gif")
        Me.ImageList_Popis.Images.SetKeyName(4, "rele-on.gif")
        Me.ImageList_Popis.Images.SetKeyName(5, "rele-off.gif")
        Me.ImageList_Popis.Images.SetKeyName(6, "bin_H.gif")
        Me.ImageList_Popis.Images.SetKeyName(7, "bin_L.gif")
        '
        'l_on
        '
        Me.l_on.ImageList = Me.ImageList_Popis
        resources.ApplyResources(Me.l_on, "l_on")
        Me.l_on.Name = "l_on"
        Me.ToolTip.SetToolTip(Me.l_on, resources.GetString("l_on.ToolTip"))
        '
        'Label_Hrana_4
        '
        Me.Label_Hrana_4.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Label_Hrana_4, "Label_Hrana_4")
        Me.Label_Hrana_4.ImageList = Me.ImageList_Prubeh
        Me.Label_Hrana_4.Name = "Label_Hrana_4"
        Me.ToolTip.SetToolTip(Me.Label_Hrana_4, resources.GetString("Label_Hrana_4.ToolTip"))
        '
        'Label_Hrana_3
        '
        Me.Label_Hrana_3.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Label_Hrana_3, "Label_Hrana_3")
        Me.Label_Hrana_3.ImageList = Me.ImageList_Prubeh
        Me.Label_Hrana_3.Name = "Label_Hrana_3"
        Me.ToolTip.SetToolTip(Me.Label_Hrana_3, resources.GetString("Label_Hrana_3.ToolTip"))
        '
        'Label_Hrana_2
        '
        Me.Label_Hrana_2.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Label_Hrana_2, "Label_Hrana_2")
        Me.Label_Hrana_2.ImageList = Me.ImageList_Prubeh
        Me.Label_Hrana_2.Name = "Label_Hrana_2"
        Me.ToolTip.SetToolTip(Me.Label_Hrana_2, resources.GetString("Label_Hrana_2.ToolTip"))
        '
        'Label_Hrana_1
        '
        Me.Label_Hrana_1.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Label_Hrana_1, "Label_Hrana_1")
        Me.Label_Hrana_1.ImageList = Me.ImageList_Prubeh
        Me.Label_Hrana_1.Name = "Label_Hrana_1"
        Me.ToolTip.SetToolTip(Me.Label_Hrana_1, resources.GetString("Label_Hrana_1.ToolTip"))
        '
        'Label_Init
        '
        Me.Label_Init.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Label_Init, "Label_Init")
        Me.Label_Init.ImageList = Me.ImageList_Init
        Me.Label_Init.Name = "Label_Init"
        Me.ToolTip.SetToolTip(Me.Label_Init, resources.GetString("Label_Init.ToolTip"))
        '
        'ImageList_Init
        '
        Me.ImageList_Init.ImageStream = CType(resources.GetObject("ImageList_Init.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Init.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Init.Images.SetKeyName(0, "2stv-d.gif")
        Me.ImageList_Init.Images.SetKeyName(1, "2stv-e.gif")
        '
        'l_on2
        '
        Me.l_on2.ImageList = Me.ImageList_Popis
        resources.ApplyResources(Me.l_on2, "l_on2")
        Me.l_on2.Name = "l_on2"
        Me.ToolTip.SetToolTip(Me.l_on2, resources.GetString("l_on2.ToolTip"))
        '
        'l_off2
        '
        Me.l_off2.ImageList = Me.ImageList_Popis
        resources.ApplyResources(Me.l_off2, "l_off2")
        Me.l_off2.Name = "l_off2"
        Me.ToolTip.SetToolTip(Me.l_off2, resources.GetString("l_off2.ToolTip"))
        '
        'Label_Jednotka_Hrana
        '
        resources.ApplyResources(Me.Label_Jednotka_Hrana, "Label_Jednotka_Hrana")
        Me.Label_Jednotka_Hrana.Name = "Label_Jednotka_Hrana"
        '
        'Label_Jednotka_Hystereze
        '
        resources.ApplyResources(Me.Label_Jednotka_Hystereze, "Label_Jednotka_Hystereze")
        Me.Label_Jednotka_Hystereze.Name = "Label_Jednotka_Hystereze"
        '
        'uc_B_výstup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.l_on)
        Me.Controls.Add(Me.l_off)
        Me.Controls.Add(Me.l_on2)
        Me.Controls.Add(Me.l_off2)
        Me.Controls.Add(Me.Label_Hrana_4)
        Me.Controls.Add(Me.Label_Hrana_3)
        Me.Controls.Add(Me.Label_Hrana_2)
        Me.Controls.Add(Me.Label_Hrana_1)
        Me.Controls.Add(Me.Label_Init)
        Me.Controls.Add(Label_LED_Num)
        Me.Controls.Add(Me.nud_Hrana_1)
        Me.Controls.Add(Me.nud_Hrana_2)
        Me.Controls.Add(Me.nud_Hrana_3)
        Me.Controls.Add(Me.nud_Hrana_4)
        Me.Controls.Add(Me.nud_Hystereze_1)
        Me.Controls.Add(Me.nud_Hystereze_2)
        Me.Controls.Add(Me.nud_Hystereze_3)
        Me.Controls.Add(Me.nud_Hystereze_4)
        Me.Controls.Add(Me.Label_Jednotka_Hystereze)
        Me.Controls.Add(Me.Label_Jednotka_Hrana)
        Me.Controls.Add(Label_směr)
        Me.Controls.Add(Label_hystereze)
        Me.Name = "uc_B_výstup"
        CType(Me.nud_Hrana_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hrana_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hrana_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hrana_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hystereze_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hystereze_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hystereze_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hystereze_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nud_Hrana_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hrana_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hrana_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hrana_4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hystereze_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hystereze_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hystereze_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hystereze_4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ImageList_Prubeh As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList_Init As System.Windows.Forms.ImageList
    Friend WithEvents Label_Init As System.Windows.Forms.Label
    Friend WithEvents Label_Hrana_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Hrana_2 As System.Windows.Forms.Label
    Friend WithEvents Label_Hrana_3 As System.Windows.Forms.Label
    Friend WithEvents Label_Hrana_4 As System.Windows.Forms.Label
    Friend WithEvents Label_Jednotka_Hrana As System.Windows.Forms.Label
    Friend WithEvents Label_Jednotka_Hystereze As System.Windows.Forms.Label
    Friend WithEvents l_on As System.Windows.Forms.Label
    Friend WithEvents l_off As System.Windows.Forms.Label
    Friend WithEvents ImageList_Popis As System.Windows.Forms.ImageList
    Friend WithEvents l_on2 As System.Windows.Forms.Label
    Friend WithEvents l_off2 As System.Windows.Forms.Label

End Class
