<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Tlačítko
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Tlačítko))
        Dim SplitContainer1 As System.Windows.Forms.SplitContainer
        Dim l_TL1 As System.Windows.Forms.Label
        Dim l_Tlačítka As System.Windows.Forms.Label
        Dim l_TL2 As System.Windows.Forms.Label
        Me.rb_TL1_0 = New System.Windows.Forms.RadioButton()
        Me.rb_TL1_1 = New System.Windows.Forms.RadioButton()
        Me.rb_TL1_2 = New System.Windows.Forms.RadioButton()
        Me.rb_TL2_0 = New System.Windows.Forms.RadioButton()
        Me.rb_TL2_3 = New System.Windows.Forms.RadioButton()
        Me.rb_TL2_1 = New System.Windows.Forms.RadioButton()
        Me.rb_TL2_2 = New System.Windows.Forms.RadioButton()
        Me.rb_TL2_6 = New System.Windows.Forms.RadioButton()
        Me.rb_TL2_4 = New System.Windows.Forms.RadioButton()
        Me.rb_TL2_5 = New System.Windows.Forms.RadioButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        SplitContainer1 = New System.Windows.Forms.SplitContainer()
        l_TL1 = New System.Windows.Forms.Label()
        l_Tlačítka = New System.Windows.Forms.Label()
        l_TL2 = New System.Windows.Forms.Label()
        SplitContainer1.Panel1.SuspendLayout()
        SplitContainer1.Panel2.SuspendLayout()
        SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(SplitContainer1, "SplitContainer1")
        SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        resources.ApplyResources(SplitContainer1.Panel1, "SplitContainer1.Panel1")
        SplitContainer1.Panel1.Controls.Add(l_TL1)
        SplitContainer1.Panel1.Controls.Add(l_Tlačítka)
        SplitContainer1.Panel1.Controls.Add(Me.rb_TL1_0)
        SplitContainer1.Panel1.Controls.Add(Me.rb_TL1_1)
        SplitContainer1.Panel1.Controls.Add(Me.rb_TL1_2)
        Me.ToolTip.SetToolTip(SplitContainer1.Panel1, resources.GetString("SplitContainer1.Panel1.ToolTip"))
        '
        'SplitContainer1.Panel2
        '
        resources.ApplyResources(SplitContainer1.Panel2, "SplitContainer1.Panel2")
        SplitContainer1.Panel2.Controls.Add(l_TL2)
        SplitContainer1.Panel2.Controls.Add(Me.rb_TL2_0)
        SplitContainer1.Panel2.Controls.Add(Me.rb_TL2_3)
        SplitContainer1.Panel2.Controls.Add(Me.rb_TL2_1)
        SplitContainer1.Panel2.Controls.Add(Me.rb_TL2_2)
        SplitContainer1.Panel2.Controls.Add(Me.rb_TL2_6)
        SplitContainer1.Panel2.Controls.Add(Me.rb_TL2_4)
        SplitContainer1.Panel2.Controls.Add(Me.rb_TL2_5)
        Me.ToolTip.SetToolTip(SplitContainer1.Panel2, resources.GetString("SplitContainer1.Panel2.ToolTip"))
        Me.ToolTip.SetToolTip(SplitContainer1, resources.GetString("SplitContainer1.ToolTip"))
        '
        'l_TL1
        '
        resources.ApplyResources(l_TL1, "l_TL1")
        l_TL1.Name = "l_TL1"
        Me.ToolTip.SetToolTip(l_TL1, resources.GetString("l_TL1.ToolTip"))
        '
        'l_Tlačítka
        '
        resources.ApplyResources(l_Tlačítka, "l_Tlačítka")
        l_Tlačítka.Name = "l_Tlačítka"
        Me.ToolTip.SetToolTip(l_Tlačítka, resources.GetString("l_Tlačítka.ToolTip"))
        '
        'rb_TL1_0
        '
        resources.ApplyResources(Me.rb_TL1_0, "rb_TL1_0")
        Me.rb_TL1_0.Name = "rb_TL1_0"
        Me.ToolTip.SetToolTip(Me.rb_TL1_0, resources.GetString("rb_TL1_0.ToolTip"))
        Me.rb_TL1_0.UseVisualStyleBackColor = True
        '
        'rb_TL1_1
        '
        resources.ApplyResources(Me.rb_TL1_1, "rb_TL1_1")
        Me.rb_TL1_1.Name = "rb_TL1_1"
        Me.ToolTip.SetToolTip(Me.rb_TL1_1, resources.GetString("rb_TL1_1.ToolTip"))
        Me.rb_TL1_1.UseVisualStyleBackColor = True
        '
        'rb_TL1_2
        '
        resources.ApplyResources(Me.rb_TL1_2, "rb_TL1_2")
        Me.rb_TL1_2.Checked = True
        Me.rb_TL1_2.Name = "rb_TL1_2"
        Me.rb_TL1_2.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_TL1_2, resources.GetString("rb_TL1_2.ToolTip"))
        Me.rb_TL1_2.UseVisualStyleBackColor = True
        '
        'l_TL2
        '
        resources.ApplyResources(l_TL2, "l_TL2")
        l_TL2.Name = "l_TL2"
        Me.ToolTip.SetToolTip(l_TL2, resources.GetString("l_TL2.ToolTip"))
        '
        'rb_TL2_0
        '
        resources.ApplyResources(Me.rb_TL2_0, "rb_TL2_0")
        Me.rb_TL2_0.Checked = True
        Me.rb_TL2_0.Name = "rb_TL2_0"
        Me.rb_TL2_0.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_TL2_0, resources.GetString("rb_TL2_0.ToolTip"))
        Me.rb_TL2_0.UseVisualStyleBackColor = True
        '
        'rb_TL2_3
        '
        resources.ApplyResources(Me.rb_TL2_3, "rb_TL2_3")
        Me.rb_TL2_3.Name = "rb_TL2_3"
        Me.ToolTip.SetToolTip(Me.rb_TL2_3, resources.GetString("rb_TL2_3.ToolTip"))
        Me.rb_TL2_3.UseVisualStyleBackColor = True
        '
        'rb_TL2_1
        '
        resources.ApplyResources(Me.rb_TL2_1, "rb_TL2_1")
        Me.rb_TL2_1.Name = "rb_TL2_1"
        Me.ToolTip.SetToolTip(Me.rb_TL2_1, resources.GetString("rb_TL2_1.ToolTip"))
        Me.rb_TL2_1.UseVisualStyleBackColor = True
        '
        'rb_TL2_2
        '
        resources.ApplyResources(Me.rb_TL2_2, "rb_TL2_2")
        Me.rb_TL2_2.Name = "rb_TL2_2"
        Me.ToolTip.SetToolTip(Me.rb_TL2_2, resources.GetString("rb_TL2_2.ToolTip"))
        Me.rb_TL2_2.UseVisualStyleBackColor = True
        '
        'rb_TL2_6
        '
        resources.ApplyResources(Me.rb_TL2_6, "rb_TL2_6")
        Me.rb_TL2_6.Name = "rb_TL2_6"
        Me.ToolTip.SetToolTip(Me.rb_TL2_6, resources.GetString("rb_TL2_6.ToolTip"))
        Me.rb_TL2_6.UseVisualStyleBackColor = True
        '
        'rb_TL2_4
        '
        resources.ApplyResources(Me.rb_TL2_4, "rb_TL2_4")
        Me.rb_TL2_4.Name = "rb_TL2_4"
        Me.ToolTip.SetToolTip(Me.rb_TL2_4, resources.GetString("rb_TL2_4.ToolTip"))
        Me.rb_TL2_4.UseVisualStyleBackColor = True
        '
        'rb_TL2_5
        '
        resources.ApplyResources(Me.rb_TL2_5, "rb_TL2_5")
        Me.rb_TL2_5.Name = "rb_TL2_5"
        Me.ToolTip.SetToolTip(Me.rb_TL2_5, resources.GetString("rb_TL2_5.ToolTip"))
        Me.rb_TL2_5.UseVisualStyleBackColor = True
        '
        'uc_Tlačítko
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(SplitContainer1)
        Me.Name = "uc_Tlačítko"
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        SplitContainer1.Panel1.ResumeLayout(False)
        SplitContainer1.Panel1.PerformLayout()
        SplitContainer1.Panel2.ResumeLayout(False)
        SplitContainer1.Panel2.PerformLayout()
        SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rb_TL2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL2_4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL2_5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL2_6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TL1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

End Class
