<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Připojení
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Připojení))
        Me.b_Jednotka = New System.Windows.Forms.Button
        Me.b_Výrobní_číslo = New System.Windows.Forms.Button
        Me.b_Firmware = New System.Windows.Forms.Button
        Me.b_Test = New System.Windows.Forms.Button
        Me.b_Disconnect = New System.Windows.Forms.Button
        Me.b_Connect = New System.Windows.Forms.Button
        Me.b_Autodetect = New System.Windows.Forms.Button
        Me.b_Reset = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'b_Jednotka
        '
        Me.b_Jednotka.AccessibleDescription = Nothing
        Me.b_Jednotka.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Jednotka, "b_Jednotka")
        Me.b_Jednotka.BackgroundImage = Nothing
        Me.b_Jednotka.Font = Nothing
        Me.b_Jednotka.Name = "b_Jednotka"
        Me.b_Jednotka.UseVisualStyleBackColor = True
        '
        'b_Výrobní_číslo
        '
        Me.b_Výrobní_číslo.AccessibleDescription = Nothing
        Me.b_Výrobní_číslo.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Výrobní_číslo, "b_Výrobní_číslo")
        Me.b_Výrobní_číslo.BackgroundImage = Nothing
        Me.b_Výrobní_číslo.Font = Nothing
        Me.b_Výrobní_číslo.Name = "b_Výrobní_číslo"
        Me.b_Výrobní_číslo.UseVisualStyleBackColor = True
        '
        'b_Firmware
        '
        Me.b_Firmware.AccessibleDescription = Nothing
        Me.b_Firmware.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Firmware, "b_Firmware")
        Me.b_Firmware.BackgroundImage = Nothing
        Me.b_Firmware.Font = Nothing
        Me.b_Firmware.Name = "b_Firmware"
        Me.b_Firmware.UseVisualStyleBackColor = True
        '
        'b_Test
        '
        Me.b_Test.AccessibleDescription = Nothing
        Me.b_Test.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Test, "b_Test")
        Me.b_Test.BackgroundImage = Nothing
        Me.b_Test.Font = Nothing
        Me.b_Test.Name = "b_Test"
        Me.b_Test.UseVisualStyleBackColor = True
        '
        'b_Disconnect
        '
        Me.b_Disconnect.AccessibleDescription = Nothing
        Me.b_Disconnect.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Disconnect, "b_Disconnect")
        Me.b_Disconnect.BackgroundImage = Nothing
        Me.b_Disconnect.Font = Nothing
        Me.b_Disconnect.Name = "b_Disconnect"
        Me.b_Disconnect.UseVisualStyleBackColor = True
        '
        'b_Connect
        '
        Me.b_Connect.AccessibleDescription = Nothing
        Me.b_Connect.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Connect, "b_Connect")
        Me.b_Connect.BackgroundImage = Nothing
        Me.b_Connect.Font = Nothing
        Me.b_Connect.Name = "b_Connect"
        Me.b_Connect.UseVisualStyleBackColor = True
        '
        'b_Autodetect
        '
        Me.b_Autodetect.AccessibleDescription = Nothing
        Me.b_Autodetect.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Autodetect, "b_Autodetect")
        Me.b_Autodetect.BackgroundImage = Nothing
        Me.b_Autodetect.Font = Nothing
        Me.b_Autodetect.Name = "b_Autodetect"
        Me.b_Autodetect.UseVisualStyleBackColor = True
        '
        'b_Reset
        '
        Me.b_Reset.AccessibleDescription = Nothing
        Me.b_Reset.AccessibleName = Nothing
        resources.ApplyResources(Me.b_Reset, "b_Reset")
        Me.b_Reset.BackgroundImage = Nothing
        Me.b_Reset.Font = Nothing
        Me.b_Reset.Name = "b_Reset"
        Me.b_Reset.UseVisualStyleBackColor = True
        '
        'uc_Připojení
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.b_Reset)
        Me.Controls.Add(Me.b_Jednotka)
        Me.Controls.Add(Me.b_Výrobní_číslo)
        Me.Controls.Add(Me.b_Firmware)
        Me.Controls.Add(Me.b_Test)
        Me.Controls.Add(Me.b_Disconnect)
        Me.Controls.Add(Me.b_Connect)
        Me.Controls.Add(Me.b_Autodetect)
        Me.Font = Nothing
        Me.Name = "uc_Připojení"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents b_Jednotka As System.Windows.Forms.Button
    Friend WithEvents b_Výrobní_číslo As System.Windows.Forms.Button
    Friend WithEvents b_Firmware As System.Windows.Forms.Button
    Friend WithEvents b_Test As System.Windows.Forms.Button
    Friend WithEvents b_Disconnect As System.Windows.Forms.Button
    Friend WithEvents b_Connect As System.Windows.Forms.Button
    Friend WithEvents b_Autodetect As System.Windows.Forms.Button
    Friend WithEvents b_Reset As System.Windows.Forms.Button

End Class
