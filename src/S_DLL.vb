''' <summary>
''' FTDI D2XX driver calls (FTD2XX.DLL) and the state the USB connection keeps between them.
''' A ByVal String in a Declare is passed as a buffer the driver may write into, and the text it
''' writes comes back to the caller's variable.
''' </summary>
Module S_DLL

    ''' <summary>
    ''' Every D2XX call returns a status; 0 means success, so results can be compared with this
    ''' constant.
    ''' </summary>
    Public Const FT_OK As Integer = 0

    Public FT_Status As Integer
    ''' <summary>
    ''' Filled through the ByRef argument of FT_OpenByDescription and passed to each later call
    ''' until FT_Close.
    ''' </summary>
    Public FT_Handle As IntPtr
    Public FT_Description As String = ""
    Public FT_Serial_Number As String = ""
    Public FT_RxQ_Bytes As Integer

    ''' <summary>
    ''' FT_ListDevices is declared twice so each use gets fitting argument types; for a count query
    ''' the number comes back through ByRef arg1.
    ''' </summary>
    Public Declare Ansi Function FT_GetNumberOfDevices Lib "FTD2XX.DLL" Alias "FT_ListDevices" (ByRef arg1 As Integer, ByVal arg2 As String, ByVal dwFlags As Integer) As Integer
    ''' <summary>
    ''' Here arg1 carries a device index by value, and arg2 must be a preallocated string that the
    ''' driver fills with text.
    ''' </summary>
    Public Declare Ansi Function FT_GetDeviceString Lib "FTD2XX.DLL" Alias "FT_ListDevices" (ByVal arg1 As IntPtr, ByVal arg2 As String, ByVal dwFlags As Integer) As Integer
    Public Declare Ansi Function FT_OpenByDescription Lib "FTD2XX.DLL" Alias "FT_OpenEx" (ByVal arg1 As String, ByVal arg2 As Integer, ByRef lngHandle As IntPtr) As Integer
    Public Declare Function FT_ResetDevice Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr) As Integer
    Public Declare Function FT_Purge Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal lngMask As Integer) As Integer
    Public Declare Function FT_SetBaudRate Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal lngBaudRate As Integer) As Integer
    Public Declare Function FT_SetDataCharacteristics Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal byWordLength As Byte, ByVal byStopBits As Byte, ByVal byParity As Byte) As Integer
    Public Declare Function FT_SetFlowControl Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal intFlowControl As Short, ByVal byXonChar As Byte, ByVal byXoffChar As Byte) As Integer
    ''' <summary>
    ''' Ansi marshaling sends one byte per character; lngBytesWritten reports how many bytes the
    ''' driver accepted.
    ''' </summary>
    Public Declare Ansi Function FT_Write_String Lib "FTD2XX.DLL" Alias "FT_Write" (ByVal lngHandle As IntPtr, ByVal lpszBuffer As String, ByVal lngBufferSize As Integer, ByRef lngBytesWritten As Integer) As Integer
    Public Declare Function FT_GetQueueStatus Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByRef lngRxBytes As Integer) As Integer
    ''' <summary>
    ''' lpszBuffer must already hold at least lngBufferSize characters, because the driver writes
    ''' the received bytes into it.
    ''' </summary>
    Public Declare Ansi Function FT_Read_String Lib "FTD2XX.DLL" Alias "FT_Read" (ByVal lngHandle As IntPtr, ByVal lpszBuffer As String, ByVal lngBufferSize As Integer, ByRef lngBytesReturned As Integer) As Integer
    Public Declare Function FT_Close Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr) As Integer

End Module
