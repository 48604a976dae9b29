' Stand-in for My.Computer.Ports off Windows: SerialPortNames lists the COMn entries of the working folder.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Ports As New PortNames
    End Class

    Friend Class PortNames
        Public ReadOnly Property SerialPortNames As IEnumerable(Of String)
            Get
                Return From f In IO.Directory.GetFiles(".") Let n = IO.Path.GetFileName(f)
                       Where n Like "COM#" OrElse n Like "COM##" Select n
            End Get
        End Property
    End Class
End Namespace
