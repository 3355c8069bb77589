''' <summary>Prints a label. Arguments: a printer, a picture's path, lines of text.</summary>
Module Program

    Sub Main(ByVal args() As String)
        ' The call fills this 99-space buffer and returns the used length, which Left trims to;
        ' each printer name reuses the same buffer.
        Dim text = Space(99), length = SlpGetVersion(text)
        Console.WriteLine(Left(text, length))
        For i = 0 To SlpFindPrinters(True) - 1
            length = SlpGetPrinterName(i, text, 99)
            Console.WriteLine(Left(text, length))
        Next
        SlpDebugMode(1)
        ' On failure Main prints the error code and returns before any label is started.
        If SlpOpenPrinter(args(0), 1, False) = 0 Then Console.WriteLine("Error " & SlpGetErrorCode()) : Return
        Dim font = SlpCreateFont("Arial", 12, 0)
        SlpStartLabel()
        SlpDrawRectangle(0, 0, SlpGetLabelWidth(), SlpGetLabelHeight(), 9)
        If SlpDrawPicture(0, 0, 999, 999, args(1)) = 0 Then Console.WriteLine("Error " & SlpGetErrorCode())
        For i = 2 To UBound(args)
            ' Right-aligns each line at x 2500: One, 360 wide, starts at 2140, and rows step 200
            ' from y 0.
            SlpDrawTextXY(2500 - SlpGetTextWidth(font, args(i)), i * 200 - 400, font, args(i))
        Next
        SlpDrawLine(999, 200, 2500, 200, 9)
        SlpSetBarCodeStyle(1, 3, 0, 0, 1, 10, 0, "Arial")
        SlpSetRotation(90)
        ' Encodes args(2), rotated by the preceding call.
        SlpDrawBarCode(2500, 0, 3500, 999, args(2))
        SlpEndLabel()
        SlpCopyLabelToClipboard()
        SlpDeleteFont(font)
        SlpClosePrinter()
    End Sub

End Module
