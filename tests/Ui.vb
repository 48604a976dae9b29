''' <summary>
''' The program's own main form (the default instance, My.Forms.Form_S_Config, which the user
''' controls reach as Form_S_Config.X) and a wait that keeps its message loop running.
''' </summary>
Module Ui

    Public ReadOnly Property Hlavní As Form_S_Config
        Get
            Dim f = Global.S_Config.My.MyProject.Forms.Form_S_Config
            If Not f.Visible Then f.Show()
            Return f
        End Get
    End Property

    ''' <summary>Runs the message loop until the condition holds or the time runs out.</summary>
    Public Function Počkej(ByVal Podmínka As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim Konec = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            If Podmínka() Then Return True
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < Konec
        Return False
    End Function

End Module
