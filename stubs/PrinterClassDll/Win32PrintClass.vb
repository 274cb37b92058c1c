' Stand-in for the printer maker's Win32 print library and the receipt printer it drives.
' The printer's paper is a text file: the class gathers the document a line a call, and EndDoc
' appends it to "<printer name>.txt" in the current folder.
Public Class Win32PrintClass

    Private printerName As String
    Private fontName As String
    Private ReadOnly document As New System.Text.StringBuilder

    Public Sub SetPrinterName(ByVal name As String)
        printerName = name
    End Sub

    Public Sub OpenCashdrawer(ByVal drawer As Integer)
        document.AppendLine("[drawer " & drawer & "]")
    End Sub

    Public Sub SetDeviceFont(ByVal size As Single, ByVal name As String, ByVal bold As Boolean, ByVal emphasis As Boolean)
        fontName = name
        document.AppendLine(String.Format(System.Globalization.CultureInfo.InvariantCulture, "[font {0} {1} {2} {3}]", name, size, bold, emphasis))
    End Sub

    ' With FontControl selected, the text goes out as a control code, not as print.
    Public Sub PrintText(ByVal text As String)
        If fontName = "FontControl" Then
            document.AppendLine("[control " & text & "]")
        Else
            document.AppendLine(text)
        End If
    End Sub

    Public Sub PrintTextXY(ByVal text As String, ByVal x As Integer, ByVal y As Integer)
        document.AppendLine("[at " & x & "," & y & "] " & text)
    End Sub

    ' A missing or unreadable file throws, as it fails on the device.
    Public Sub PrintImage(ByVal path As String)
        Using image As New System.Drawing.Bitmap(path)
            document.AppendLine("[image " & System.IO.Path.GetFileName(path) & " " & image.Width & "x" & image.Height & "]")
        End Using
    End Sub

    Public Sub EndDoc()
        System.IO.File.AppendAllText(printerName & ".txt", document.ToString())
    End Sub

End Class
