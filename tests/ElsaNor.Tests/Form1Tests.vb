' Drives Form1 as the program joins it and reads the printer's file that the stand-in writes.
' The form is shown, since a button that is not shown ignores PerformClick.
Public Class Form1Tests

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        IO.File.Delete("SELTETEC SRP-330.txt")
    End Sub

    ''' <summary>
    ''' EndDoc appends to the file, so deleting it after reading leaves the next call seeing only
    ''' later output; Nothing means no document was ended, and newlines become vbLf so callers can
    ''' split on one character.
    ''' </summary>
    Private Shared Function Printed(ByVal printer As String) As String
        Dim path = printer & ".txt"
        If Not IO.File.Exists(path) Then Return Nothing
        Dim text = IO.File.ReadAllText(path)
        IO.File.Delete(path)
        Return text.Replace(Environment.NewLine, vbLf)
    End Function

    ' Runs the click and closes each message box that it shows; returns how many it showed.
    Private Shared Function MessagesShownBy(ByVal click As Action) As Integer
        Dim shown As New List(Of Form)
        ' Closing a form changes OpenForms, so Exit For stops the enumeration after one close; a
        ' later Idle closes the next form, and the shown list keeps a form still closing from
        ' being counted twice.
        Dim onIdle As EventHandler = Sub()
                                         For Each open As Form In Application.OpenForms
                                             If Not TypeOf open Is Form1 AndAlso Not shown.Contains(open) Then
                                                 shown.Add(open)
                                                 open.Close()
                                                 Exit For
                                             End If
                                         Next
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            click()
        Finally
            ' Removed in Finally so a click that throws does not leave a handler closing forms in
            ' later tests.
            RemoveHandler Application.Idle, onIdle
        End Try
        Return shown.Count
    End Function

    <Fact>
    Public Sub StartShowsForm1AsMainWindow()
        Dim shown As Form = Nothing
        ' The entry point blocks until its main window closes, so this closes the first open form
        ' once and lets Invoke return.
        Dim onIdle As EventHandler = Sub()
                                         If shown Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                             shown = Application.OpenForms(0)
                                             shown.Close()
                                         End If
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.IsType(Of Form1)(shown)
        ' The printer name box starts with the default printer.
        Assert.Equal("SELTETEC SRP-330", DirectCast(shown, Form1).txImpresora.Text)
    End Sub

    <Fact>
    Public Sub PrintsReceiptAsOneDocument()
        Using form As New Form1
            form.Show()
            form.btn_Print.PerformClick()
        End Using
        ' The trailing newline leaves an empty last element, which is why the expected list ends
        ' with "".
        Dim lines = Printed("SELTETEC SRP-330").Split(vbLf(0))
        Dim expectedInOrder = {"[drawer 5]", "[control x]", "SELTETEC's MALL", "[font FontB2x1 7 False True]", "[control w]",
            "[at 100,250] ------------------------------------------", "SELTETEC SRP-350 PrinterIII           $999",
            "Total purchase :                    $5,893", "[font Barcode9 20 False False]", "{A1234567890",
            "Date : 04/08/2003     Time : 09:32", "Ends Today !", "[image sample2.bmp 8x8]", ""}
        Dim last = -1
        For Each line In expectedInOrder
            Dim index = Array.IndexOf(lines, line, last + 1)
            Assert.True(index > last, "missing or out of order: " & line)
            last = index
        Next
        ' The drawer opens before anything else is printed.
        Assert.Equal(0, Array.IndexOf(lines, "[drawer 5]"))
        ' No stray line follows the image and the final newline.
        Assert.Equal(lines.Length - 1, last)
        Assert.Equal(41, lines.Length)
        ' Every price line is padded to the same 42-character width.
        Assert.All(lines.Where(Function(line) line.Contains("$")), Sub(line) Assert.Equal(42, line.Length))

        ' Without the image the error is shown and what was sent before it is still ended.
        IO.File.Move("sample2.bmp", "sample2.bmp.moved")
        Try
            Using form As New Form1
                form.Show()
                ' The missing image raises exactly one message box.
                Assert.Equal(1, MessagesShownBy(AddressOf form.btn_Print.PerformClick))
            End Using
        Finally
            ' Restored in Finally so later tests still find the image.
            IO.File.Move("sample2.bmp.moved", "sample2.bmp")
        End Try
        ' Normally the 41 lines end with "Ends Today !" at 38, the image at 39 and "" at 40;
        ' without the image the document has 40 lines, so Skip(38) leaves just "Ends Today !" and
        ' "", showing EndDoc still ran.
        Assert.Equal({"Ends Today !", ""}, Printed("SELTETEC SRP-330").Split(vbLf(0)).Skip(38))
    End Sub

    <Fact>
    Public Sub DrawerButtonsOpenTheDrawer()
        Using form As New Form1
            form.Show()
            form.btAbrirCajon5Pin.PerformClick()
            ' Each click ends its own document, and Printed clears it before the next click.
            Assert.Equal("[drawer 5]" & vbLf, Printed("SELTETEC SRP-330"))
            form.btAbrirCajon1Pin.PerformClick()
            Assert.Equal("[drawer 2]" & vbLf, Printed("SELTETEC SRP-330"))
        End Using
    End Sub

    <Fact>
    Public Sub EjecutarSendsOnlyNumericControlCodes()
        Using form As New Form1
            form.Show()
            For Each typed In {"27", "abc", ""}
                form.txControl.Text = typed
                ' LinkLabel has no PerformClick, so its protected OnLinkClicked is invoked by
                ' reflection; any message box for bad input is dismissed.
                MessagesShownBy(Sub() form.lkEjecutar.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(form.lkEjecutar, {New LinkLabelLinkClickedEventArgs(form.lkEjecutar.Links(0))}))
                ' Only the numeric text is sent, after FontControl is chosen and with a leading
                ' space; other input prints nothing.
                Assert.Equal(If(typed = "27", "[font FontControl 9.5 False False]" & vbLf & "[control  27]" & vbLf, Nothing), Printed("SELTETEC SRP-330"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LetterButtonsSendTheirLetter()
        Using form As New Form1
            form.Show()
            For Each button In {form.Button2, form.Button3, form.Button4, form.Button5, form.Button6, form.Button7, form.Button8, form.Button9}
                button.PerformClick()
                ' Each button sends its own caption as a control code.
                Assert.Equal("[font FontControl 9.5 False False]" & vbLf & "[control " & button.Text & "]" & vbLf, Printed("SELTETEC SRP-330"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EditedPrinterNameAppliesToTheNextClick()
        Using form As New Form1
            form.Show()
            form.btAbrirCajon5Pin.PerformClick()
            form.txImpresora.Text = "Edited printer"
            form.btAbrirCajon5Pin.PerformClick()
        End Using
        ' The edited name is read on the next click, so each printer's file gets exactly one
        ' drawer line.
        Assert.Equal("[drawer 5]" & vbLf, Printed("SELTETEC SRP-330"))
        Assert.Equal("[drawer 5]" & vbLf, Printed("Edited printer"))
    End Sub

End Class
