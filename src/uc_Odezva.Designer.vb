<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Odezva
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Odezva))
        Me.PictureBox_Odezva = New System.Windows.Forms.PictureBox
        Me.nud_časová_osa = New System.Windows.Forms.NumericUpDown
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Dim ts_Odezva As System.Windows.Forms.ToolStrip
        Dim tsl_Odezva As System.Windows.Forms.ToolStripLabel
        Dim ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
        Dim ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        ts_Odezva = New System.Windows.Forms.ToolStrip
        tsl_Odezva = New System.Windows.Forms.ToolStripLabel
        ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        ts_Odezva.SuspendLayout()
        CType(Me.PictureBox_Odezva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_časová_osa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ts_Odezva
        '
        resources.ApplyResources(ts_Odezva, "ts_Odezva")
        ts_Odezva.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ts_Odezva.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tsl_Odezva, ToolStripLabel1, ToolStripSeparator1})
        ts_Odezva.Name = "ts_Odezva"
        ts_Odezva.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolTip.SetToolTip(ts_Odezva, resources.GetString("ts_Odezva.ToolTip"))
        '
        'tsl_Odezva
        '
        resources.ApplyResources(tsl_Odezva, "tsl_Odezva")
        tsl_Odezva.Margin = New System.Windows.Forms.Padding(13, 1, 0, 2)
        tsl_Odezva.Name = "tsl_Odezva"
        '
        'ToolStripLabel1
        '
        resources.ApplyResources(ToolStripLabel1, "ToolStripLabel1")
        ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(ToolStripSeparator1, "ToolStripSeparator1")
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'PictureBox_Odezva
        '
        resources.ApplyResources(Me.PictureBox_Odezva, "PictureBox_Odezva")
        Me.PictureBox_Odezva.BackColor = System.Drawing.Color.White
        Me.PictureBox_Odezva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Odezva.Name = "PictureBox_Odezva"
        Me.PictureBox_Odezva.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox_Odezva, resources.GetString("PictureBox_Odezva.ToolTip"))
        '
        'nud_časová_osa
        '
        resources.ApplyResources(Me.nud_časová_osa, "nud_časová_osa")
        Me.nud_časová_osa.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nud_časová_osa.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nud_časová_osa.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_časová_osa.Name = "nud_časová_osa"
        Me.ToolTip.SetToolTip(Me.nud_časová_osa, resources.GetString("nud_časová_osa.ToolTip"))
        Me.nud_časová_osa.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'uc_Odezva
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.nud_časová_osa)
        Me.Controls.Add(ts_Odezva)
        Me.Controls.Add(Me.PictureBox_Odezva)
        Me.Name = "uc_Odezva"
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        ts_Odezva.ResumeLayout(False)
        ts_Odezva.PerformLayout()
        CType(Me.PictureBox_Odezva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_časová_osa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox_Odezva As System.Windows.Forms.PictureBox
    Friend WithEvents nud_časová_osa As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

End Class
