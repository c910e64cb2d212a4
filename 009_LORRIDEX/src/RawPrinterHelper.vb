Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
''' <summary>
''' Sends text to a printer as it is, bypassing the printer driver's page layout. MK.OpenMoneyBox
''' uses it to send the cash drawer's kick code through the receipt printer (Openthebox = "N").
''' </summary>
Public Class RawPrinterHelper
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Class DOCINFOA
        <MarshalAs(UnmanagedType.LPStr)> Public pDocName As String
        <MarshalAs(UnmanagedType.LPStr)> Public pOutputFile As String
        <MarshalAs(UnmanagedType.LPStr)> Public pDataType As String
    End Class

    Private Declare Ansi Function OpenPrinter Lib "winspool.drv" Alias "OpenPrinterA" (ByVal szPrinter As String, ByRef hPrinter As IntPtr, ByVal pd As IntPtr) As Boolean
    Private Declare Ansi Function StartDocPrinter Lib "winspool.drv" Alias "StartDocPrinterA" (ByVal hPrinter As IntPtr, ByVal level As Integer, <[In]()> ByVal di As DOCINFOA) As Boolean
    Private Declare Function StartPagePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean
    Private Declare Function WritePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr, ByVal pBytes As Byte(), ByVal dwCount As Integer, ByRef dwWritten As Integer) As Boolean
    Private Declare Function EndPagePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean
    Private Declare Function EndDocPrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean
    Private Declare Function ClosePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean

    ''' <summary>
    ''' Sends szString, in the system's ANSI encoding as the LPT path writes it, to the printer
    ''' named szPrinterName. Throws InvalidPrinterException when no such printer is installed (the
    ''' caller's Catch then tells the user to check the printer); returns False when the printer
    ''' refuses the job.
    ''' </summary>
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Dim settings As New PrinterSettings With {.PrinterName = szPrinterName}
        If Not settings.IsValid Then Throw New InvalidPrinterException(settings)
        Dim bytes As Byte() = System.Text.Encoding.Default.GetBytes(szString)
        Dim hPrinter As IntPtr
        Dim written As Integer = 0
        Dim ok As Boolean = False
        If OpenPrinter(szPrinterName, hPrinter, IntPtr.Zero) Then
            If StartDocPrinter(hPrinter, 1, New DOCINFOA With {.pDocName = "MoneyBox", .pDataType = "RAW"}) Then
                If StartPagePrinter(hPrinter) Then
                    ok = WritePrinter(hPrinter, bytes, bytes.Length, written)
                    EndPagePrinter(hPrinter)
                End If
                EndDocPrinter(hPrinter)
            End If
            ClosePrinter(hPrinter)
        End If
        Return ok AndAlso written = bytes.Length
    End Function
End Class
