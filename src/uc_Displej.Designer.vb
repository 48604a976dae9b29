<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Displej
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Displej))
        Me.nud_Kontrast = New System.Windows.Forms.NumericUpDown
        Me.gb_Displej_on_off = New System.Windows.Forms.GroupBox
        Me.rb_Displej_off = New System.Windows.Forms.RadioButton
        Me.rb_Displej_on = New System.Windows.Forms.RadioButton
        Me.gb_Displej_Formát = New System.Windows.Forms.GroupBox
        Me.rb_4_0 = New System.Windows.Forms.RadioButton
        Me.rb_5_0 = New System.Windows.Forms.RadioButton
        Me.rb_4_1 = New System.Windows.Forms.RadioButton
        Me.rb_2_3 = New System.Windows.Forms.RadioButton
        Me.rb_3_2 = New System.Windows.Forms.RadioButton
        Me.rb_1_4 = New System.Windows.Forms.RadioButton
        Me.rb_2_2 = New System.Windows.Forms.RadioButton
        Me.rb_3_1 = New System.Windows.Forms.RadioButton
        Me.rb_1_3 = New System.Windows.Forms.RadioButton
        Me.tc_Podsvit = New System.Windows.Forms.TabControl
        Me.tp_bez_podsvitu = New System.Windows.Forms.TabPage
        Me.l50b = New System.Windows.Forms.Label
        Me.l41b = New System.Windows.Forms.Label
        Me.l32b = New System.Windows.Forms.Label
        Me.l23b = New System.Windows.Forms.Label
        Me.l14b = New System.Windows.Forms.Label
        Me.tp_s_podsvitem = New System.Windows.Forms.TabPage
        Me.l14p = New System.Windows.Forms.Label
        Me.l23p = New System.Windows.Forms.Label
        Me.l32p = New System.Windows.Forms.Label
        Me.l41p = New System.Windows.Forms.Label
        Me.l50p = New System.Windows.Forms.Label
        Dim gb_Kontrast As System.Windows.Forms.GroupBox
        Dim l40b As System.Windows.Forms.Label
        Dim l31b As System.Windows.Forms.Label
        Dim l22b As System.Windows.Forms.Label
        Dim l13b As System.Windows.Forms.Label
        Dim l13p As System.Windows.Forms.Label
        Dim l22p As System.Windows.Forms.Label
        Dim l31p As System.Windows.Forms.Label
        Dim l40p As System.Windows.Forms.Label
        gb_Kontrast = New System.Windows.Forms.GroupBox
        l40b = New System.Windows.Forms.Label
        l31b = New System.Windows.Forms.Label
        l22b = New System.Windows.Forms.Label
        l13b = New System.Windows.Forms.Label
        l13p = New System.Windows.Forms.Label
        l22p = New System.Windows.Forms.Label
        l31p = New System.Windows.Forms.Label
        l40p = New System.Windows.Forms.Label
        gb_Kontrast.SuspendLayout()
        CType(Me.nud_Kontrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Displej_on_off.SuspendLayout()
        Me.gb_Displej_Formát.SuspendLayout()
        Me.tc_Podsvit.SuspendLayout()
        Me.tp_bez_podsvitu.SuspendLayout()
        Me.tp_s_podsvitem.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_Kontrast
        '
        gb_Kontrast.AccessibleDescription = Nothing
        gb_Kontrast.AccessibleName = Nothing
        resources.ApplyResources(gb_Kontrast, "gb_Kontrast")
        gb_Kontrast.BackgroundImage = Nothing
        gb_Kontrast.Controls.Add(Me.nud_Kontrast)
        gb_Kontrast.Font = Nothing
        gb_Kontrast.Name = "gb_Kontrast"
        gb_Kontrast.TabStop = False
        '
        'nud_Kontrast
        '
        Me.nud_Kontrast.AccessibleDescription = Nothing
        Me.nud_Kontrast.AccessibleName = Nothing
        resources.ApplyResources(Me.nud_Kontrast, "nud_Kontrast")
        Me.nud_Kontrast.Font = Nothing
        Me.nud_Kontrast.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.nud_Kontrast.Name = "nud_Kontrast"
        Me.nud_Kontrast.Value = New Decimal(New Integer() {26, 0, 0, 0})
        '
        'l40b
        '
        l40b.AccessibleDescription = Nothing
        l40b.AccessibleName = Nothing
        resources.ApplyResources(l40b, "l40b")
        l40b.BackColor = System.Drawing.Color.YellowGreen
        l40b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l40b.Font = Nothing
        l40b.Name = "l40b"
        '
        'l31b
        '
        l31b.AccessibleDescription = Nothing
        l31b.AccessibleName = Nothing
        resources.ApplyResources(l31b, "l31b")
        l31b.BackColor = System.Drawing.Color.YellowGreen
        l31b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l31b.Font = Nothing
        l31b.Name = "l31b"
        '
        'l22b
        '
        l22b.AccessibleDescription = Nothing
        l22b.AccessibleName = Nothing
        resources.ApplyResources(l22b, "l22b")
        l22b.BackColor = System.Drawing.Color.YellowGreen
        l22b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l22b.Font = Nothing
        l22b.Name = "l22b"
        '
        'l13b
        '
        l13b.AccessibleDescription = Nothing
        l13b.AccessibleName = Nothing
        resources.ApplyResources(l13b, "l13b")
        l13b.BackColor = System.Drawing.Color.YellowGreen
        l13b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l13b.Font = Nothing
        l13b.Name = "l13b"
        '
        'l13p
        '
        l13p.AccessibleDescription = Nothing
        l13p.AccessibleName = Nothing
        resources.ApplyResources(l13p, "l13p")
        l13p.BackColor = System.Drawing.Color.LightCyan
        l13p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l13p.Font = Nothing
        l13p.Name = "l13p"
        '
        'l22p
        '
        l22p.AccessibleDescription = Nothing
        l22p.AccessibleName = Nothing
        resources.ApplyResources(l22p, "l22p")
        l22p.BackColor = System.Drawing.Color.LightCyan
        l22p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l22p.Font = Nothing
        l22p.Name = "l22p"
        '
        'l31p
        '
        l31p.AccessibleDescription = Nothing
        l31p.AccessibleName = Nothing
        resources.ApplyResources(l31p, "l31p")
        l31p.BackColor = System.Drawing.Color.LightCyan
        l31p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l31p.Font = Nothing
        l31p.Name = "l31p"
        '
        'l40p
        '
        l40p.AccessibleDescription = Nothing
        l40p.AccessibleName = Nothing
        resources.ApplyResources(l40p, "l40p")
        l40p.BackColor = System.Drawing.Color.LightCyan
        l40p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        l40p.Font = Nothing
        l40p.Name = "l40p"
        '
        'gb_Displej_on_off
        '
        Me.gb_Displej_on_off.AccessibleDescription = Nothing
        Me.gb_Displej_on_off.AccessibleName = Nothing
        resources.ApplyResources(Me.gb_Displej_on_off, "gb_Displej_on_off")
        Me.gb_Displej_on_off.BackgroundImage = Nothing
        Me.gb_Displej_on_off.Controls.Add(Me.rb_Displej_off)
        Me.gb_Displej_on_off.Controls.Add(Me.rb_Displej_on)
        Me.gb_Displej_on_off.Font = Nothing
        Me.gb_Displej_on_off.Name = "gb_Displej_on_off"
        Me.gb_Displej_on_off.TabStop = False
        '
        'rb_Displej_off
        '
        Me.rb_Displej_off.AccessibleDescription = Nothing
        Me.rb_Displej_off.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_Displej_off, "rb_Displej_off")
        Me.rb_Displej_off.BackgroundImage = Nothing
        Me.rb_Displej_off.Checked = True
        Me.rb_Displej_off.Font = Nothing
        Me.rb_Displej_off.Name = "rb_Displej_off"
        Me.rb_Displej_off.TabStop = True
        Me.rb_Displej_off.Tag = "0"
        Me.rb_Displej_off.UseVisualStyleBackColor = True
        '
        'rb_Displej_on
        '
        Me.rb_Displej_on.AccessibleDescription = Nothing
        Me.rb_Displej_on.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_Displej_on, "rb_Displej_on")
        Me.rb_Displej_on.BackgroundImage = Nothing
        Me.rb_Displej_on.Font = Nothing
        Me.rb_Displej_on.Name = "rb_Displej_on"
        Me.rb_Displej_on.Tag = "8"
        Me.rb_Displej_on.UseVisualStyleBackColor = True
        '
        'gb_Displej_Formát
        '
        Me.gb_Displej_Formát.AccessibleDescription = Nothing
        Me.gb_Displej_Formát.AccessibleName = Nothing
        resources.ApplyResources(Me.gb_Displej_Formát, "gb_Displej_Formát")
        Me.gb_Displej_Formát.BackgroundImage = Nothing
        Me.gb_Displej_Formát.Controls.Add(Me.rb_4_0)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_5_0)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_4_1)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_2_3)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_3_2)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_1_4)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_2_2)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_3_1)
        Me.gb_Displej_Formát.Controls.Add(Me.rb_1_3)
        Me.gb_Displej_Formát.Controls.Add(Me.tc_Podsvit)
        Me.gb_Displej_Formát.Font = Nothing
        Me.gb_Displej_Formát.Name = "gb_Displej_Formát"
        Me.gb_Displej_Formát.TabStop = False
        '
        'rb_4_0
        '
        Me.rb_4_0.AccessibleDescription = Nothing
        Me.rb_4_0.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_4_0, "rb_4_0")
        Me.rb_4_0.BackgroundImage = Nothing
        Me.rb_4_0.Font = Nothing
        Me.rb_4_0.Name = "rb_4_0"
        Me.rb_4_0.Tag = "0"
        Me.rb_4_0.UseVisualStyleBackColor = True
        '
        'rb_5_0
        '
        Me.rb_5_0.AccessibleDescription = Nothing
        Me.rb_5_0.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_5_0, "rb_5_0")
        Me.rb_5_0.BackgroundImage = Nothing
        Me.rb_5_0.Font = Nothing
        Me.rb_5_0.Name = "rb_5_0"
        Me.rb_5_0.Tag = "C"
        Me.rb_5_0.UseVisualStyleBackColor = True
        '
        'rb_4_1
        '
        Me.rb_4_1.AccessibleDescription = Nothing
        Me.rb_4_1.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_4_1, "rb_4_1")
        Me.rb_4_1.BackgroundImage = Nothing
        Me.rb_4_1.Font = Nothing
        Me.rb_4_1.Name = "rb_4_1"
        Me.rb_4_1.Tag = "8"
        Me.rb_4_1.UseVisualStyleBackColor = True
        '
        'rb_2_3
        '
        Me.rb_2_3.AccessibleDescription = Nothing
        Me.rb_2_3.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_2_3, "rb_2_3")
        Me.rb_2_3.BackgroundImage = Nothing
        Me.rb_2_3.Font = Nothing
        Me.rb_2_3.Name = "rb_2_3"
        Me.rb_2_3.Tag = "A"
        Me.rb_2_3.UseVisualStyleBackColor = True
        '
        'rb_3_2
        '
        Me.rb_3_2.AccessibleDescription = Nothing
        Me.rb_3_2.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_3_2, "rb_3_2")
        Me.rb_3_2.BackgroundImage = Nothing
        Me.rb_3_2.Font = Nothing
        Me.rb_3_2.Name = "rb_3_2"
        Me.rb_3_2.Tag = "9"
        Me.rb_3_2.UseVisualStyleBackColor = True
        '
        'rb_1_4
        '
        Me.rb_1_4.AccessibleDescription = Nothing
        Me.rb_1_4.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_1_4, "rb_1_4")
        Me.rb_1_4.BackgroundImage = Nothing
        Me.rb_1_4.Font = Nothing
        Me.rb_1_4.Name = "rb_1_4"
        Me.rb_1_4.Tag = "B"
        Me.rb_1_4.UseVisualStyleBackColor = True
        '
        'rb_2_2
        '
        Me.rb_2_2.AccessibleDescription = Nothing
        Me.rb_2_2.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_2_2, "rb_2_2")
        Me.rb_2_2.BackgroundImage = Nothing
        Me.rb_2_2.Font = Nothing
        Me.rb_2_2.Name = "rb_2_2"
        Me.rb_2_2.Tag = "2"
        Me.rb_2_2.UseVisualStyleBackColor = True
        '
        'rb_3_1
        '
        Me.rb_3_1.AccessibleDescription = Nothing
        Me.rb_3_1.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_3_1, "rb_3_1")
        Me.rb_3_1.BackgroundImage = Nothing
        Me.rb_3_1.Font = Nothing
        Me.rb_3_1.Name = "rb_3_1"
        Me.rb_3_1.Tag = "1"
        Me.rb_3_1.UseVisualStyleBackColor = True
        '
        'rb_1_3
        '
        Me.rb_1_3.AccessibleDescription = Nothing
        Me.rb_1_3.AccessibleName = Nothing
        resources.ApplyResources(Me.rb_1_3, "rb_1_3")
        Me.rb_1_3.BackgroundImage = Nothing
        Me.rb_1_3.Checked = True
        Me.rb_1_3.Font = Nothing
        Me.rb_1_3.Name = "rb_1_3"
        Me.rb_1_3.TabStop = True
        Me.rb_1_3.Tag = "3"
        Me.rb_1_3.UseVisualStyleBackColor = True
        '
        'tc_Podsvit
        '
        Me.tc_Podsvit.AccessibleDescription = Nothing
        Me.tc_Podsvit.AccessibleName = Nothing
        resources.ApplyResources(Me.tc_Podsvit, "tc_Podsvit")
        Me.tc_Podsvit.BackgroundImage = Nothing
        Me.tc_Podsvit.Controls.Add(Me.tp_bez_podsvitu)
        Me.tc_Podsvit.Controls.Add(Me.tp_s_podsvitem)
        Me.tc_Podsvit.Font = Nothing
        Me.tc_Podsvit.HotTrack = True
        Me.tc_Podsvit.Multiline = True
        Me.tc_Podsvit.Name = "tc_Podsvit"
        Me.tc_Podsvit.SelectedIndex = 0
        Me.tc_Podsvit.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tc_Podsvit.Tag = ""
        '
        'tp_bez_podsvitu
        '
        Me.tp_bez_podsvitu.AccessibleDescription = Nothing
        Me.tp_bez_podsvitu.AccessibleName = Nothing
        resources.ApplyResources(Me.tp_bez_podsvitu, "tp_bez_podsvitu")
        Me.tp_bez_podsvitu.BackgroundImage = Nothing
        Me.tp_bez_podsvitu.Controls.Add(Me.l50b)
        Me.tp_bez_podsvitu.Controls.Add(l40b)
        Me.tp_bez_podsvitu.Controls.Add(l31b)
        Me.tp_bez_podsvitu.Controls.Add(l22b)
        Me.tp_bez_podsvitu.Controls.Add(l13b)
        Me.tp_bez_podsvitu.Controls.Add(Me.l41b)
        Me.tp_bez_podsvitu.Controls.Add(Me.l32b)
        Me.tp_bez_podsvitu.Controls.Add(Me.l23b)
        Me.tp_bez_podsvitu.Controls.Add(Me.l14b)
        Me.tp_bez_podsvitu.Font = Nothing
        Me.tp_bez_podsvitu.Name = "tp_bez_podsvitu"
        Me.tp_bez_podsvitu.Tag = "0"
        Me.tp_bez_podsvitu.UseVisualStyleBackColor = True
        '
        'l50b
        '
        Me.l50b.AccessibleDescription = Nothing
        Me.l50b.AccessibleName = Nothing
        resources.ApplyResources(Me.l50b, "l50b")
        Me.l50b.BackColor = System.Drawing.Color.YellowGreen
        Me.l50b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l50b.Font = Nothing
        Me.l50b.Name = "l50b"
        '
        'l41b
        '
        Me.l41b.AccessibleDescription = Nothing
        Me.l41b.AccessibleName = Nothing
        resources.ApplyResources(Me.l41b, "l41b")
        Me.l41b.BackColor = System.Drawing.Color.YellowGreen
        Me.l41b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l41b.Font = Nothing
        Me.l41b.Name = "l41b"
        '
        'l32b
        '
        Me.l32b.AccessibleDescription = Nothing
        Me.l32b.AccessibleName = Nothing
        resources.ApplyResources(Me.l32b, "l32b")
        Me.l32b.BackColor = System.Drawing.Color.YellowGreen
        Me.l32b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l32b.Font = Nothing
        Me.l32b.Name = "l32b"
        '
        'l23b
        '
        Me.l23b.AccessibleDescription = Nothing
        Me.l23b.AccessibleName = Nothing
        resources.ApplyResources(Me.l23b, "l23b")
        Me.l23b.BackColor = System.Drawing.Color.YellowGreen
        Me.l23b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l23b.Font = Nothing
        Me.l23b.Name = "l23b"
        '
        'l14b
        '
        Me.l14b.AccessibleDescription = Nothing
        Me.l14b.AccessibleName = Nothing
        resources.ApplyResources(Me.l14b, "l14b")
        Me.l14b.BackColor = System.Drawing.Color.YellowGreen
        Me.l14b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l14b.Font = Nothing
        Me.l14b.Name = "l14b"
        '
        'tp_s_podsvitem
        '
        Me.tp_s_podsvitem.AccessibleDescription = Nothing
        Me.tp_s_podsvitem.AccessibleName = Nothing
        resources.ApplyResources(Me.tp_s_podsvitem, "tp_s_podsvitem")
        Me.tp_s_podsvitem.BackgroundImage = Nothing
        Me.tp_s_podsvitem.Controls.Add(Me.l14p)
        Me.tp_s_podsvitem.Controls.Add(l40p)
        Me.tp_s_podsvitem.Controls.Add(Me.l23p)
        Me.tp_s_podsvitem.Controls.Add(l31p)
        Me.tp_s_podsvitem.Controls.Add(Me.l32p)
        Me.tp_s_podsvitem.Controls.Add(l22p)
        Me.tp_s_podsvitem.Controls.Add(Me.l41p)
        Me.tp_s_podsvitem.Controls.Add(l13p)
        Me.tp_s_podsvitem.Controls.Add(Me.l50p)
        Me.tp_s_podsvitem.Font = Nothing
        Me.tp_s_podsvitem.Name = "tp_s_podsvitem"
        Me.tp_s_podsvitem.Tag = "4"
        Me.tp_s_podsvitem.UseVisualStyleBackColor = True
        '
        'l14p
        '
        Me.l14p.AccessibleDescription = Nothing
        Me.l14p.AccessibleName = Nothing
        resources.ApplyResources(Me.l14p, "l14p")
        Me.l14p.BackColor = System.Drawing.Color.LightCyan
        Me.l14p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l14p.Font = Nothing
        Me.l14p.Name = "l14p"
        '
        'l23p
        '
        Me.l23p.AccessibleDescription = Nothing
        Me.l23p.AccessibleName = Nothing
        resources.ApplyResources(Me.l23p, "l23p")
        Me.l23p.BackColor = System.Drawing.Color.LightCyan
        Me.l23p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l23p.Font = Nothing
        Me.l23p.Name = "l23p"
        '
        'l32p
        '
        Me.l32p.AccessibleDescription = Nothing
        Me.l32p.AccessibleName = Nothing
        resources.ApplyResources(Me.l32p, "l32p")
        Me.l32p.BackColor = System.Drawing.Color.LightCyan
        Me.l32p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l32p.Font = Nothing
        Me.l32p.Name = "l32p"
        '
        'l41p
        '
        Me.l41p.AccessibleDescription = Nothing
        Me.l41p.AccessibleName = Nothing
        resources.ApplyResources(Me.l41p, "l41p")
        Me.l41p.BackColor = System.Drawing.Color.LightCyan
        Me.l41p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l41p.Font = Nothing
        Me.l41p.Name = "l41p"
        '
        'l50p
        '
        Me.l50p.AccessibleDescription = Nothing
        Me.l50p.AccessibleName = Nothing
        resources.ApplyResources(Me.l50p, "l50p")
        Me.l50p.BackColor = System.Drawing.Color.LightCyan
        Me.l50p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l50p.Font = Nothing
        Me.l50p.Name = "l50p"
        '
        'uc_Displej
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(gb_Kontrast)
        Me.Controls.Add(Me.gb_Displej_on_off)
        Me.Controls.Add(Me.gb_Displej_Formát)
        Me.Font = Nothing
        Me.Name = "uc_Displej"
        gb_Kontrast.ResumeLayout(False)
        CType(Me.nud_Kontrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Displej_on_off.ResumeLayout(False)
        Me.gb_Displej_on_off.PerformLayout()
        Me.gb_Displej_Formát.ResumeLayout(False)
        Me.gb_Displej_Formát.PerformLayout()
        Me.tc_Podsvit.ResumeLayout(False)
        Me.tp_bez_podsvitu.ResumeLayout(False)
        Me.tp_s_podsvitem.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rb_1_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_4_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Displej_off As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Displej_on As System.Windows.Forms.RadioButton
    Friend WithEvents nud_Kontrast As System.Windows.Forms.NumericUpDown
    Friend WithEvents gb_Displej_Formát As System.Windows.Forms.GroupBox
    Friend WithEvents rb_1_4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_5_0 As System.Windows.Forms.RadioButton
    Friend WithEvents l14p As System.Windows.Forms.Label
    Friend WithEvents l23p As System.Windows.Forms.Label
    Friend WithEvents l32p As System.Windows.Forms.Label
    Friend WithEvents l41p As System.Windows.Forms.Label
    Friend WithEvents l50p As System.Windows.Forms.Label
    Friend WithEvents l14b As System.Windows.Forms.Label
    Friend WithEvents l23b As System.Windows.Forms.Label
    Friend WithEvents l32b As System.Windows.Forms.Label
    Friend WithEvents l41b As System.Windows.Forms.Label
    Friend WithEvents l50b As System.Windows.Forms.Label
    Friend WithEvents tc_Podsvit As System.Windows.Forms.TabControl
    Friend WithEvents tp_bez_podsvitu As System.Windows.Forms.TabPage
    Friend WithEvents tp_s_podsvitem As System.Windows.Forms.TabPage
    Friend WithEvents gb_Displej_on_off As System.Windows.Forms.GroupBox

End Class
