<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Drawing.ToolboxBitmap(GetType(uc_A_výstup), "A_vystup.ico")> _
Partial Class uc_A_výstup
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
        Dim ImageList_Graf_AV As System.Windows.Forms.ImageList
        Dim ImageList_Schema As System.Windows.Forms.ImageList
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_A_výstup))
        Dim tecky_H As System.Windows.Forms.Label
        Dim tecky_L As System.Windows.Forms.Label
        Me.Schema = New System.Windows.Forms.Label()
        Me.p_L = New System.Windows.Forms.Label()
        Me.p_H = New System.Windows.Forms.Label()
        Me.Graf = New System.Windows.Forms.Label()
        Me.nud_in_H = New System.Windows.Forms.NumericUpDown()
        Me.nud_in_L = New System.Windows.Forms.NumericUpDown()
        Me.cb_h_limit = New System.Windows.Forms.CheckBox()
        Me.cb_l_limit = New System.Windows.Forms.CheckBox()
        Me.nud_E_L = New System.Windows.Forms.NumericUpDown()
        Me.nud_E_H = New System.Windows.Forms.NumericUpDown()
        Me.l_jednotka_H = New System.Windows.Forms.Label()
        Me.l_jednotka_L = New System.Windows.Forms.Label()
        Me.nud_lim_L = New System.Windows.Forms.NumericUpDown()
        Me.nud_lim_H = New System.Windows.Forms.NumericUpDown()
        Me.nud_bin_L = New System.Windows.Forms.NumericUpDown()
        Me.nud_bin_H = New System.Windows.Forms.NumericUpDown()
        Me.l_bin = New System.Windows.Forms.Label()
        Me.l_Graf_bin = New System.Windows.Forms.Label()
        Me.l_bin_H = New System.Windows.Forms.Label()
        Me.l_bin_L = New System.Windows.Forms.Label()
        Me.p_převod = New System.Windows.Forms.Panel()
        Me.p_limity = New System.Windows.Forms.Panel()
        Me.l_jednotka_3H = New System.Windows.Forms.Label()
        Me.l_jednotka_3L = New System.Windows.Forms.Label()
        Me.Graf_2 = New System.Windows.Forms.Label()
        Me.p_bin = New System.Windows.Forms.Panel()
        Me.l_jednotka_2H = New System.Windows.Forms.Label()
        Me.l_jednotka_2L = New System.Windows.Forms.Label()
        Me.p_pid = New System.Windows.Forms.Panel()
        Me.l_help = New System.Windows.Forms.Label()
        Me.nud_X0 = New System.Windows.Forms.NumericUpDown()
        Me.nud_Td = New System.Windows.Forms.NumericUpDown()
        Me.nud_Ti = New System.Windows.Forms.NumericUpDown()
        Me.nud_W = New System.Windows.Forms.NumericUpDown()
        Me.nud_Kp = New System.Windows.Forms.NumericUpDown()
        Me.l_jednotka_4L = New System.Windows.Forms.Label()
        Me.l_jednotka_4H = New System.Windows.Forms.Label()
        Me.l_jednotka_pid_4H = New System.Windows.Forms.Label()
        Me.l_jednotka_pid_4L = New System.Windows.Forms.Label()
        Me.l_PID_2 = New System.Windows.Forms.Label()
        Me.l_PID = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        ImageList_Graf_AV = New System.Windows.Forms.ImageList(Me.components)
        ImageList_Schema = New System.Windows.Forms.ImageList(Me.components)
        tecky_L = New System.Windows.Forms.Label()
        tecky_H = New System.Windows.Forms.Label()
        CType(Me.nud_in_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_in_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_E_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_E_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_lim_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_lim_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_bin_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_bin_H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_převod.SuspendLayout()
        Me.p_limity.SuspendLayout()
        Me.p_bin.SuspendLayout()
        Me.p_pid.SuspendLayout()
        CType(Me.nud_X0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Td, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Ti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Kp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList_Graf_AV
        '
        ImageList_Graf_AV.ImageStream = CType(resources.GetObject("ImageList_Graf_AV.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList_Graf_AV.TransparentColor = System.Drawing.Color.Transparent
        ImageList_Graf_AV.Images.SetKeyName(0, "a_vystup_0.gif")
        ImageList_Graf_AV.Images.SetKeyName(1, "a_vystup_1.gif")
        ImageList_Graf_AV.Images.SetKeyName(2, "a_vystup_2.gif")
        ImageList_Graf_AV.Images.SetKeyName(3, "a_vystup_3.gif")
        ImageList_Graf_AV.Images.SetKeyName(4, "a_vystup_4.gif")
        ImageList_Graf_AV.Images.SetKeyName(5, "a_vystup_5.gif")
        ImageList_Graf_AV.Images.SetKeyName(6, "a_vystup_6.gif")
        ImageList_Graf_AV.Images.SetKeyName(7, "a_vystup_7.gif")
        '
        'ImageList_Schema
        '
        ImageList_Schema.ImageStream = CType(resources.GetObject("ImageList_Schema.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList_Schema.TransparentColor = System.Drawing.Color.Transparent
        ImageList_Schema.Images.SetKeyName(0, "schema_F.ico")
        ImageList_Schema.Images.SetKeyName(1, "schema_G.ico")
        ImageList_Schema.Images.SetKeyName(2, "schema_H.ico")
        ImageList_Schema.Images.SetKeyName(3, "schema_H.ico")
        '
        'tecky_L
        '
        resources.ApplyResources(tecky_L, "tecky_L")
        tecky_L.Name = "tecky_L"
        '
        'tecky_H
        '
        resources.ApplyResources(tecky_H, "tecky_H")
        tecky_H.Name = "tecky_H"
        '
        'Schema
        '
        Me.Schema.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Schema.ImageList = ImageList_Schema
        resources.ApplyResources(Me.Schema, "Schema")
        Me.Schema.Name = "Schema"
        '
        'p_L
        '
        resources.ApplyResources(Me.p_L, "p_L")
        Me.p_L.Name = "p_L"
        '
        'p_H
        '
        resources.ApplyResources(Me.p_H, "p_H")
        Me.p_H.Name = "p_H"
        '
        'Graf
        '
        Me.Graf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Graf.ImageList = ImageList_Graf_AV
        resources.ApplyResources(Me.Graf, "Graf")
        Me.Graf.Name = "Graf"
        '
        'nud_in_H
        '
        Me.nud_in_H.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_in_H, "nud_in_H")
        Me.nud_in_H.Maximum = New Decimal(New Integer() {99999999, 0, 0, 196608})
        Me.nud_in_H.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147287040})
        Me.nud_in_H.Name = "nud_in_H"
        Me.nud_in_H.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nud_in_L
        '
        Me.nud_in_L.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_in_L, "nud_in_L")
        Me.nud_in_L.Maximum = New Decimal(New Integer() {99999999, 0, 0, 196608})
        Me.nud_in_L.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147287040})
        Me.nud_in_L.Name = "nud_in_L"
        Me.nud_in_L.Value = New Decimal(New Integer() {100, 0, 0, -2147483648})
        '
        'cb_h_limit
        '
        resources.ApplyResources(Me.cb_h_limit, "cb_h_limit")
        Me.cb_h_limit.Name = "cb_h_limit"
        Me.cb_h_limit.UseVisualStyleBackColor = True
        '
        'cb_l_limit
        '
        resources.ApplyResources(Me.cb_l_limit, "cb_l_limit")
        Me.cb_l_limit.Name = "cb_l_limit"
        Me.cb_l_limit.UseVisualStyleBackColor = True
        '
        'nud_E_L
        '
        Me.nud_E_L.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_E_L, "nud_E_L")
        Me.nud_E_L.Name = "nud_E_L"
        '
        'nud_E_H
        '
        Me.nud_E_H.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_E_H, "nud_E_H")
        Me.nud_E_H.Name = "nud_E_H"
        '
        'l_jednotka_H
        '
        resources.ApplyResources(Me.l_jednotka_H, "l_jednotka_H")
        Me.l_jednotka_H.Name = "l_jednotka_H"
        '
        'l_jednotka_L
        '
        resources.ApplyResources(Me.l_jednotka_L, "l_jednotka_L")
        Me.l_jednotka_L.Name = "l_jednotka_L"
        '
        'nud_lim_L
        '
        Me.nud_lim_L.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_lim_L, "nud_lim_L")
        Me.nud_lim_L.Name = "nud_lim_L"
        '
        'nud_lim_H
        '
        Me.nud_lim_H.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_lim_H, "nud_lim_H")
        Me.nud_lim_H.Name = "nud_lim_H"
        '
        'nud_bin_L
        '
        Me.nud_bin_L.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_bin_L, "nud_bin_L")
        Me.nud_bin_L.Name = "nud_bin_L"
        '
        'nud_bin_H
        '
        Me.nud_bin_H.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_bin_H, "nud_bin_H")
        Me.nud_bin_H.Name = "nud_bin_H"
        '
        'l_bin
        '
        resources.ApplyResources(Me.l_bin, "l_bin")
        Me.l_bin.Name = "l_bin"
        '
        'l_Graf_bin
        '
        Me.l_Graf_bin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.l_Graf_bin, "l_Graf_bin")
        Me.l_Graf_bin.Name = "l_Graf_bin"
        '
        'l_bin_H
        '
        resources.ApplyResources(Me.l_bin_H, "l_bin_H")
        Me.l_bin_H.Name = "l_bin_H"
        '
        'l_bin_L
        '
        resources.ApplyResources(Me.l_bin_L, "l_bin_L")
        Me.l_bin_L.Name = "l_bin_L"
        '
        'p_převod
        '
        Me.p_převod.Controls.Add(Me.nud_in_H)
        Me.p_převod.Controls.Add(Me.nud_in_L)
        Me.p_převod.Controls.Add(Me.Graf)
        Me.p_převod.Controls.Add(Me.nud_E_H)
        Me.p_převod.Controls.Add(Me.nud_E_L)
        Me.p_převod.Controls.Add(Me.p_L)
        Me.p_převod.Controls.Add(Me.p_H)
        Me.p_převod.Controls.Add(tecky_L)
        Me.p_převod.Controls.Add(tecky_H)
        Me.p_převod.Controls.Add(Me.l_jednotka_H)
        Me.p_převod.Controls.Add(Me.l_jednotka_L)
        resources.ApplyResources(Me.p_převod, "p_převod")
        Me.p_převod.Name = "p_převod"
        '
        'p_limity
        '
        Me.p_limity.Controls.Add(Me.l_jednotka_3H)
        Me.p_limity.Controls.Add(Me.l_jednotka_3L)
        Me.p_limity.Controls.Add(Me.Graf_2)
        Me.p_limity.Controls.Add(Me.nud_lim_H)
        Me.p_limity.Controls.Add(Me.nud_lim_L)
        Me.p_limity.Controls.Add(Me.cb_l_limit)
        Me.p_limity.Controls.Add(Me.cb_h_limit)
        resources.ApplyResources(Me.p_limity, "p_limity")
        Me.p_limity.Name = "p_limity"
        '
        'l_jednotka_3H
        '
        resources.ApplyResources(Me.l_jednotka_3H, "l_jednotka_3H")
        Me.l_jednotka_3H.Name = "l_jednotka_3H"
        '
        'l_jednotka_3L
        '
        resources.ApplyResources(Me.l_jednotka_3L, "l_jednotka_3L")
        Me.l_jednotka_3L.Name = "l_jednotka_3L"
        '
        'Graf_2
        '
        Me.Graf_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Graf_2.ImageList = ImageList_Graf_AV
        resources.ApplyResources(Me.Graf_2, "Graf_2")
        Me.Graf_2.Name = "Graf_2"
        '
        'p_bin
        '
        Me.p_bin.Controls.Add(Me.l_Graf_bin)
        Me.p_bin.Controls.Add(Me.l_bin)
        Me.p_bin.Controls.Add(Me.l_bin_H)
        Me.p_bin.Controls.Add(Me.l_bin_L)
        Me.p_bin.Controls.Add(Me.nud_bin_L)
        Me.p_bin.Controls.Add(Me.nud_bin_H)
        Me.p_bin.Controls.Add(Me.l_jednotka_2H)
        Me.p_bin.Controls.Add(Me.l_jednotka_2L)
        resources.ApplyResources(Me.p_bin, "p_bin")
        Me.p_bin.Name = "p_bin"
        '
        'l_jednotka_2H
        '
        resources.ApplyResources(Me.l_jednotka_2H, "l_jednotka_2H")
        Me.l_jednotka_2H.Name = "l_jednotka_2H"
        '
        'l_jednotka_2L
        '
        resources.ApplyResources(Me.l_jednotka_2L, "l_jednotka_2L")
        Me.l_jednotka_2L.Name = "l_jednotka_2L"
        '
        'p_pid
        '
        Me.p_pid.Controls.Add(Me.l_help)
        Me.p_pid.Controls.Add(Me.nud_X0)
        Me.p_pid.Controls.Add(Me.nud_Td)
        Me.p_pid.Controls.Add(Me.nud_Ti)
        Me.p_pid.Controls.Add(Me.nud_W)
        Me.p_pid.Controls.Add(Me.nud_Kp)
        Me.p_pid.Controls.Add(Me.l_jednotka_4L)
        Me.p_pid.Controls.Add(Me.l_jednotka_4H)
        Me.p_pid.Controls.Add(Me.l_jednotka_pid_4H)
        Me.p_pid.Controls.Add(Me.l_jednotka_pid_4L)
        Me.p_pid.Controls.Add(Me.l_PID_2)
        Me.p_pid.Controls.Add(Me.l_PID)
        resources.ApplyResources(Me.p_pid, "p_pid")
        Me.p_pid.Name = "p_pid"
        '
        'l_help
        '
        resources.ApplyResources(Me.l_help, "l_help")
        Me.l_help.BackColor = System.Drawing.Color.White
        Me.l_help.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_help.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.l_help.Name = "l_help"
        Me.ToolTip1.SetToolTip(Me.l_help, resources.GetString("l_help.ToolTip"))
        '
        'nud_X0
        '
        Me.nud_X0.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_X0, "nud_X0")
        Me.nud_X0.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nud_X0.Name = "nud_X0"
        '
        'nud_Td
        '
        Me.nud_Td.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Td, "nud_Td")
        Me.nud_Td.Name = "nud_Td"
        '
        'nud_Ti
        '
        Me.nud_Ti.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Ti, "nud_Ti")
        Me.nud_Ti.Name = "nud_Ti"
        '
        'nud_W
        '
        Me.nud_W.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_W, "nud_W")
        Me.nud_W.Maximum = New Decimal(New Integer() {9999999, 0, 0, 131072})
        Me.nud_W.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147352576})
        Me.nud_W.Name = "nud_W"
        '
        'nud_Kp
        '
        Me.nud_Kp.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_Kp, "nud_Kp")
        Me.nud_Kp.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nud_Kp.Name = "nud_Kp"
        '
        'l_jednotka_4L
        '
        resources.ApplyResources(Me.l_jednotka_4L, "l_jednotka_4L")
        Me.l_jednotka_4L.Name = "l_jednotka_4L"
        '
        'l_jednotka_4H
        '
        resources.ApplyResources(Me.l_jednotka_4H, "l_jednotka_4H")
        Me.l_jednotka_4H.Name = "l_jednotka_4H"
        '
        'l_jednotka_pid_4H
        '
        resources.ApplyResources(Me.l_jednotka_pid_4H, "l_jednotka_pid_4H")
        Me.l_jednotka_pid_4H.Name = "l_jednotka_pid_4H"
        '
        'l_jednotka_pid_4L
        '
        resources.ApplyResources(Me.l_jednotka_pid_4L, "l_jednotka_pid_4L")
        Me.l_jednotka_pid_4L.Name = "l_jednotka_pid_4L"
        '
        'l_PID_2
        '
        resources.ApplyResources(Me.l_PID_2, "l_PID_2")
        Me.l_PID_2.Name = "l_PID_2"
        '
        'l_PID
        '
        resources.ApplyResources(Me.l_PID, "l_PID")
        Me.l_PID.Name = "l_PID"
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Schema)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.p_limity)
        Me.SplitContainer1.Panel2.Controls.Add(Me.p_pid)
        Me.SplitContainer1.Panel2.Controls.Add(Me.p_bin)
        Me.SplitContainer1.Panel2.Controls.Add(Me.p_převod)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 100
        '
        'uc_A_výstup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "uc_A_výstup"
        CType(Me.nud_in_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_in_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_E_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_E_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_lim_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_lim_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_bin_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_bin_H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_převod.ResumeLayout(False)
        Me.p_převod.PerformLayout()
        Me.p_limity.ResumeLayout(False)
        Me.p_limity.PerformLayout()
        Me.p_bin.ResumeLayout(False)
        Me.p_bin.PerformLayout()
        Me.p_pid.ResumeLayout(False)
        Me.p_pid.PerformLayout()
        CType(Me.nud_X0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Td, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Ti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Kp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Schema As System.Windows.Forms.Label
    Friend WithEvents p_L As System.Windows.Forms.Label
    Friend WithEvents p_H As System.Windows.Forms.Label
    Friend WithEvents Graf As System.Windows.Forms.Label
    Friend WithEvents nud_in_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_in_L As System.Windows.Forms.NumericUpDown
    Friend WithEvents cb_h_limit As System.Windows.Forms.CheckBox
    Friend WithEvents cb_l_limit As System.Windows.Forms.CheckBox
    Friend WithEvents nud_E_L As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_E_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_jednotka_H As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_L As System.Windows.Forms.Label
    Friend WithEvents nud_lim_L As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_lim_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_bin_L As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_bin_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_bin As System.Windows.Forms.Label
    Friend WithEvents l_Graf_bin As System.Windows.Forms.Label
    Friend WithEvents l_bin_H As System.Windows.Forms.Label
    Friend WithEvents l_bin_L As System.Windows.Forms.Label
    Friend WithEvents p_převod As System.Windows.Forms.Panel
    Friend WithEvents p_limity As System.Windows.Forms.Panel
    Friend WithEvents p_bin As System.Windows.Forms.Panel
    Friend WithEvents p_pid As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Graf_2 As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_3H As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_2H As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_2L As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_3L As System.Windows.Forms.Label
    Friend WithEvents l_PID As System.Windows.Forms.Label
    Friend WithEvents nud_X0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Td As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Ti As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_W As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Kp As System.Windows.Forms.NumericUpDown
    Friend WithEvents l_PID_2 As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_4L As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_4H As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_pid_4H As System.Windows.Forms.Label
    Friend WithEvents l_jednotka_pid_4L As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents l_help As System.Windows.Forms.Label
End Class
