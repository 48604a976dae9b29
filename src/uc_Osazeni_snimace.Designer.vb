<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Osazení_snímače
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Osazení_snímače))
        Me.cb_18 = New System.Windows.Forms.CheckBox
        Me.cb_17 = New System.Windows.Forms.CheckBox
        Me.cb_16 = New System.Windows.Forms.CheckBox
        Me.cb_15 = New System.Windows.Forms.CheckBox
        Me.cb_14 = New System.Windows.Forms.CheckBox
        Me.cb_13 = New System.Windows.Forms.CheckBox
        Me.cb_12 = New System.Windows.Forms.CheckBox
        Me.cb_11 = New System.Windows.Forms.CheckBox
        Me.cb_10 = New System.Windows.Forms.CheckBox
        Me.cb_9 = New System.Windows.Forms.CheckBox
        Me.cb_8 = New System.Windows.Forms.CheckBox
        Me.cb_7 = New System.Windows.Forms.CheckBox
        Me.cb_6 = New System.Windows.Forms.CheckBox
        Me.cb_5 = New System.Windows.Forms.CheckBox
        Me.cb_4 = New System.Windows.Forms.CheckBox
        Me.cb_3 = New System.Windows.Forms.CheckBox
        Me.cb_2 = New System.Windows.Forms.CheckBox
        Me.cb_1 = New System.Windows.Forms.CheckBox
        Dim gb_Osazení As System.Windows.Forms.GroupBox
        gb_Osazení = New System.Windows.Forms.GroupBox
        gb_Osazení.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_Osazení
        '
        gb_Osazení.AccessibleDescription = Nothing
        gb_Osazení.AccessibleName = Nothing
        resources.ApplyResources(gb_Osazení, "gb_Osazení")
        gb_Osazení.BackgroundImage = Nothing
        gb_Osazení.Controls.Add(Me.cb_18)
        gb_Osazení.Controls.Add(Me.cb_17)
        gb_Osazení.Controls.Add(Me.cb_16)
        gb_Osazení.Controls.Add(Me.cb_15)
        gb_Osazení.Controls.Add(Me.cb_14)
        gb_Osazení.Controls.Add(Me.cb_13)
        gb_Osazení.Controls.Add(Me.cb_12)
        gb_Osazení.Controls.Add(Me.cb_11)
        gb_Osazení.Controls.Add(Me.cb_10)
        gb_Osazení.Controls.Add(Me.cb_9)
        gb_Osazení.Controls.Add(Me.cb_8)
        gb_Osazení.Controls.Add(Me.cb_7)
        gb_Osazení.Controls.Add(Me.cb_6)
        gb_Osazení.Controls.Add(Me.cb_5)
        gb_Osazení.Controls.Add(Me.cb_4)
        gb_Osazení.Controls.Add(Me.cb_3)
        gb_Osazení.Controls.Add(Me.cb_2)
        gb_Osazení.Controls.Add(Me.cb_1)
        gb_Osazení.Font = Nothing
        gb_Osazení.Name = "gb_Osazení"
        gb_Osazení.TabStop = False
        '
        'cb_18
        '
        Me.cb_18.AccessibleDescription = Nothing
        Me.cb_18.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_18, "cb_18")
        Me.cb_18.BackgroundImage = Nothing
        Me.cb_18.Font = Nothing
        Me.cb_18.Name = "cb_18"
        Me.cb_18.UseVisualStyleBackColor = True
        '
        'cb_17
        '
        Me.cb_17.AccessibleDescription = Nothing
        Me.cb_17.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_17, "cb_17")
        Me.cb_17.BackgroundImage = Nothing
        Me.cb_17.Font = Nothing
        Me.cb_17.Name = "cb_17"
        Me.cb_17.UseVisualStyleBackColor = True
        '
        'cb_16
        '
        Me.cb_16.AccessibleDescription = Nothing
        Me.cb_16.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_16, "cb_16")
        Me.cb_16.BackgroundImage = Nothing
        Me.cb_16.Font = Nothing
        Me.cb_16.Name = "cb_16"
        Me.cb_16.UseVisualStyleBackColor = True
        '
        'cb_15
        '
        Me.cb_15.AccessibleDescription = Nothing
        Me.cb_15.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_15, "cb_15")
        Me.cb_15.BackgroundImage = Nothing
        Me.cb_15.Font = Nothing
        Me.cb_15.Name = "cb_15"
        Me.cb_15.UseVisualStyleBackColor = True
        '
        'cb_14
        '
        Me.cb_14.AccessibleDescription = Nothing
        Me.cb_14.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_14, "cb_14")
        Me.cb_14.BackgroundImage = Nothing
        Me.cb_14.Font = Nothing
        Me.cb_14.Name = "cb_14"
        Me.cb_14.UseVisualStyleBackColor = True
        '
        'cb_13
        '
        Me.cb_13.AccessibleDescription = Nothing
        Me.cb_13.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_13, "cb_13")
        Me.cb_13.BackgroundImage = Nothing
        Me.cb_13.Font = Nothing
        Me.cb_13.Name = "cb_13"
        Me.cb_13.UseVisualStyleBackColor = True
        '
        'cb_12
        '
        Me.cb_12.AccessibleDescription = Nothing
        Me.cb_12.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_12, "cb_12")
        Me.cb_12.BackgroundImage = Nothing
        Me.cb_12.Font = Nothing
        Me.cb_12.Name = "cb_12"
        Me.cb_12.UseVisualStyleBackColor = True
        '
        'cb_11
        '
        Me.cb_11.AccessibleDescription = Nothing
        Me.cb_11.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_11, "cb_11")
        Me.cb_11.BackgroundImage = Nothing
        Me.cb_11.Font = Nothing
        Me.cb_11.Name = "cb_11"
        Me.cb_11.UseVisualStyleBackColor = True
        '
        'cb_10
        '
        Me.cb_10.AccessibleDescription = Nothing
        Me.cb_10.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_10, "cb_10")
        Me.cb_10.BackgroundImage = Nothing
        Me.cb_10.Font = Nothing
        Me.cb_10.Name = "cb_10"
        Me.cb_10.UseVisualStyleBackColor = True
        '
        'cb_9
        '
        Me.cb_9.AccessibleDescription = Nothing
        Me.cb_9.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_9, "cb_9")
        Me.cb_9.BackgroundImage = Nothing
        Me.cb_9.Font = Nothing
        Me.cb_9.Name = "cb_9"
        Me.cb_9.UseVisualStyleBackColor = True
        '
        'cb_8
        '
        Me.cb_8.AccessibleDescription = Nothing
        Me.cb_8.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_8, "cb_8")
        Me.cb_8.BackgroundImage = Nothing
        Me.cb_8.Font = Nothing
        Me.cb_8.Name = "cb_8"
        Me.cb_8.UseVisualStyleBackColor = True
        '
        'cb_7
        '
        Me.cb_7.AccessibleDescription = Nothing
        Me.cb_7.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_7, "cb_7")
        Me.cb_7.BackgroundImage = Nothing
        Me.cb_7.Font = Nothing
        Me.cb_7.Name = "cb_7"
        Me.cb_7.UseVisualStyleBackColor = True
        '
        'cb_6
        '
        Me.cb_6.AccessibleDescription = Nothing
        Me.cb_6.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_6, "cb_6")
        Me.cb_6.BackgroundImage = Nothing
        Me.cb_6.Font = Nothing
        Me.cb_6.Name = "cb_6"
        Me.cb_6.UseVisualStyleBackColor = True
        '
        'cb_5
        '
        Me.cb_5.AccessibleDescription = Nothing
        Me.cb_5.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_5, "cb_5")
        Me.cb_5.BackgroundImage = Nothing
        Me.cb_5.Font = Nothing
        Me.cb_5.Name = "cb_5"
        Me.cb_5.UseVisualStyleBackColor = True
        '
        'cb_4
        '
        Me.cb_4.AccessibleDescription = Nothing
        Me.cb_4.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_4, "cb_4")
        Me.cb_4.BackgroundImage = Nothing
        Me.cb_4.Font = Nothing
        Me.cb_4.Name = "cb_4"
        Me.cb_4.UseVisualStyleBackColor = True
        '
        'cb_3
        '
        Me.cb_3.AccessibleDescription = Nothing
        Me.cb_3.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_3, "cb_3")
        Me.cb_3.BackgroundImage = Nothing
        Me.cb_3.Font = Nothing
        Me.cb_3.Name = "cb_3"
        Me.cb_3.UseVisualStyleBackColor = True
        '
        'cb_2
        '
        Me.cb_2.AccessibleDescription = Nothing
        Me.cb_2.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_2, "cb_2")
        Me.cb_2.BackgroundImage = Nothing
        Me.cb_2.Font = Nothing
        Me.cb_2.Name = "cb_2"
        Me.cb_2.UseVisualStyleBackColor = True
        '
        'cb_1
        '
        Me.cb_1.AccessibleDescription = Nothing
        Me.cb_1.AccessibleName = Nothing
        resources.ApplyResources(Me.cb_1, "cb_1")
        Me.cb_1.BackgroundImage = Nothing
        Me.cb_1.Font = Nothing
        Me.cb_1.Name = "cb_1"
        Me.cb_1.UseVisualStyleBackColor = True
        '
        'uc_Osazení_snímače
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(gb_Osazení)
        Me.Font = Nothing
        Me.Name = "uc_Osazení_snímače"
        gb_Osazení.ResumeLayout(False)
        gb_Osazení.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cb_17 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_16 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_15 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_14 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_13 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_12 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_11 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_10 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_9 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_8 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_18 As System.Windows.Forms.CheckBox

End Class
