''' <summary>
''' Each Alias is the stdcall-decorated export name, where the number after @ is the total bytes of
''' arguments. Changing a parameter list means changing that suffix too, or the entry point is not
''' found.
''' </summary>
Module SlpApi_VB32

    ' declare all SlpApi functions here

    'imported Function
    Public Declare Function SlpOpenPrinter Lib "SlpApi7x32" Alias "_SlpOpenPrinter@12" (ByVal strPrinterName As String, ByVal nID As Integer, ByVal fPortrait As Boolean) As Integer
    Public Declare Function SlpCreateFont Lib "SlpApi7x32" Alias "_SlpCreateFont@12" (ByVal lpName As String, ByVal nPoints As Integer, ByVal nAttributes As Integer) As Integer
    Public Declare Function SlpGetErrorCode Lib "SlpApi7x32" Alias "_SlpGetErrorCode@0" () As Integer
    Public Declare Function SlpDeleteFont Lib "SlpApi7x32" Alias "_SlpDeleteFont@4" (ByVal iFont As Integer) As Integer
    Public Declare Function SlpGetTextWidth Lib "SlpApi7x32" Alias "_SlpGetTextWidth@8" (ByVal iFont As Integer, ByVal lpText As String) As Integer
    Public Declare Function SlpGetLabelHeight Lib "SlpApi7x32" Alias "_SlpGetLabelHeight@0" () As Integer
    Public Declare Function SlpGetLabelWidth Lib "SlpApi7x32" Alias "_SlpGetLabelWidth@0" () As Integer
    ''' <summary>
    ''' SlpStartLabel and SlpEndLabel both return Boolean, so their result can be tested directly.
    ''' None of the drawing calls below take a label or printer handle.
    ''' </summary>
    Public Declare Function SlpStartLabel Lib "SlpApi7x32" Alias "_SlpStartLabel@0" () As Boolean
    Public Declare Function SlpEndLabel Lib "SlpApi7x32" Alias "_SlpEndLabel@0" () As Boolean
    Public Declare Sub SlpSetRotation Lib "SlpApi7x32" Alias "_SlpSetRotation@4" (ByVal nAngle As Integer)
    Public Declare Sub SlpDrawTextXY Lib "SlpApi7x32" Alias "_SlpDrawTextXY@16" (ByVal x As Integer, ByVal y As Integer, ByVal iFont As Integer, ByVal lpText As String)
    Public Declare Sub SlpClosePrinter Lib "SlpApi7x32" Alias "_SlpClosePrinter@0" ()

    Public Declare Sub SlpDrawRectangle Lib "SlpApi7x32" Alias "_SlpDrawRectangle@20" (ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal nThickness As Integer)
    Public Declare Sub SlpDrawLine Lib "SlpApi7x32" Alias "_SlpDrawLine@20" (ByVal xStart As Integer, ByVal yStart As Integer, ByVal xEnd As Integer, ByVal yEnd As Integer, ByVal nThickness As Integer)

    Public Declare Function SlpDrawPicture Lib "SlpApi7x32" Alias "_SlpDrawPicture@20" (ByVal nLeft As Integer, ByVal nTop As Integer, ByVal nRight As Integer, ByVal nBottom As Integer, ByVal strPath As String) As Integer
    Public Declare Sub SlpDrawBarCode Lib "SlpApi7x32" Alias "_SlpDrawBarCode@20" (ByVal nLeft As Integer, ByVal nTop As Integer, ByVal nRight As Integer, ByVal nBottom As Integer, ByVal lpText As String)
    Public Declare Sub SlpSetBarCodeStyle Lib "SlpApi7x32" Alias "_SlpSetBarCodeStyle@32" (ByVal nSymbology As Integer, ByVal nRatio As Integer, ByVal nMode As Integer, ByVal nSecurity As Integer, ByVal bReadableText As Integer, ByVal nFontHeight As Integer, ByVal nFontAttributes As Integer, ByVal strFaceName As String)

	Public Declare Function SlpGetVersion Lib "SlpApi7x32" Alias "_SlpGetVersion@4" (ByVal lpText As String) As Integer
	Public Declare Function SlpFindPrinters Lib "SlpApi7x32" Alias "_SlpFindPrinters@4" (ByVal bAllPrinters As Boolean) As Integer
	Public Declare Function SlpGetPrinterName Lib "SlpApi7x32" Alias "_SlpGetPrinterName@12" (ByVal nIndex As Integer, ByVal strPrinterName As String, ByVal nMaxChars As Integer) As Integer
	Public Declare Sub SlpDebugMode Lib "SlpApi7x32" Alias "_SlpDebugMode@4" (ByVal nMode As Integer)
	Public Declare Sub SlpCopyLabelToClipboard Lib "SlpApi7x32" Alias "_SlpCopyLabelToClipboard@0" ()

End Module
