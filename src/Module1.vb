Module Module1

    Declare Function fnGetPrinterStatus Lib "StatusBackDll.dll" Alias "fnGetPrinterStatus" (ByVal szPrinterName As String) As Integer

    ''' <summary>
    ''' Each constant is a single bit, so test the status with And.
    ''' </summary>
    Public Const STATUS_PAPER_OUT As Integer = &H10

    Public Const STATUS_NEAREND_PAPER As Integer = &H40
    Public Const STATUS_OFFLINE As Integer = &H80
    Public Const STATUS_DOOR_OPEN As Integer = &H400000

End Module
