' Converts between the printing enums used here and their text or WPF forms, and copies a
' printer's DEVMODE out of a WinForms PrinterSettings. The module maps ChromaTypes to and from its
' two XML labels, maps SheetCategories to display text, and maps System.Drawing duplex modes to
' nullable WPF Duplexing. DevModeConverter first opens the named printer to ask the driver for the
' DEVMODE size, then locks the settings' global DEVMODE handle and copies that many bytes.
' Marginalia and SheetLayoutDesign are plain holders, and SheetLayoutDesign is immutable.
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices

Public Module ConversionExtensions


    <Extension()>
    Public Function ToChromaTypeFromXml(ByVal xmlValue As String) As ChromaTypes
        ' Only the exact colour label gives NonZero; the monochrome label, any other text and
        ' Nothing all fall to Zero, so unrecognised XML reads as monochrome.
        Select Case xmlValue
            Case "カラー印刷用"
                Return ChromaTypes.NonZero
            Case Else
                Return ChromaTypes.Zero
        End Select
    End Function

    <Extension()>
    Public Function ToXmlValue(ByVal value As ChromaTypes) As String
        ' Inverse of ToChromaTypeFromXml, so both defined values round-trip through the pair; a
        ' value outside the enum, for example one cast from an integer, throws.
        Select Case value
            Case ChromaTypes.NonZero
                Return "カラー印刷用"
            Case ChromaTypes.Zero
                Return "モノクロ印刷用"
            Case Else
                Throw New InvalidOperationException
        End Select
    End Function

    <Extension()>
    Public Function ToDisplayText(ByVal value As SheetCategories) As String
        ' Each of the three categories has its own label, and any other value throws rather than
        ' returning some default text.
        Select Case value
            Case SheetCategories.MainDocument
                Return "提出帳票"
            Case SheetCategories.ItemAdditional
                Return "提出帳票(別紙)"
            Case SheetCategories.Reference
                Return "参考資料"
            Case Else
                Throw New InvalidOperationException
        End Select
    End Function


    ''' <summary>
    ''' <see cref="System.Drawing.Printing.Duplex"/>を<see cref="Nullable(Of System.Printing.Duplexing)"/>に変換します.
    ''' </summary>
    <Extension()>
    Public Function ToWpfDuplexing(ByVal value As Drawing.Printing.Duplex) As System.Nullable(Of System.Printing.Duplexing)
        ' Default and any unlisted value give Nothing, meaning no duplex choice; Horizontal maps
        ' to flipping on the short edge and Vertical to the long edge.
        Select Case value
            Case Drawing.Printing.Duplex.Default
                Return Nothing
            Case Drawing.Printing.Duplex.Horizontal
                Return Printing.Duplexing.TwoSidedShortEdge
            Case Drawing.Printing.Duplex.Simplex
                Return Printing.Duplexing.OneSided
            Case Drawing.Printing.Duplex.Vertical
                Return Printing.Duplexing.TwoSidedLongEdge
            Case Else
                Return Nothing
        End Select
    End Function
End Module

''' <summary>
''' <see cref="PrinterSettings"/>から強制用紙サイズを変換するためのクラスです.
''' </summary>
Public NotInheritable Class DevModeConverter

#Region "P/Invoke"

    ''' <summary>
    ''' Retrieves a handle for the specified printer object on a print server.
    ''' (MSDN, OpenPrinter function, https://msdn.microsoft.com/en-us/library/windows/desktop/dd162750(v=vs.85).aspx)
    ''' </summary>
    Private Declare Unicode Function OpenPrinter Lib "winspool.drv" Alias "OpenPrinterW" (ByVal pPrinterName As String, ByRef phPrinter As IntPtr, ByVal pDefault As IntPtr) As Boolean

    ''' <summary>
    ''' Closes the specified printer object and frees any resources the system allocated for the object.
    ''' (MSDN, ClosePrinter function, https://msdn.microsoft.com/en-us/library/windows/desktop/dd183839(v=vs.85).aspx)
    ''' </summary>
    Private Declare Unicode Function ClosePrinter Lib "winspool.Drv" (ByVal hPrinter As IntPtr) As Boolean

    ''' <summary>
    ''' Retrieves or modifies printer initialization information or the printer configuration data.
    ''' (MSDN, DocumentProperties function, https://msdn.microsoft.com/en-us/library/windows/desktop/dd183411(v=vs.85).aspx)
    ''' </summary>
    <Runtime.InteropServices.DllImport("winspool.Drv", EntryPoint:="DocumentPropertiesW", _
SetLastError:=True, ExactSpelling:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode, _
CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)> _
    Private Shared Function DocumentProperties(ByVal hWnd As IntPtr, _
ByVal hPrinter As IntPtr, _
<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPTStr)> ByVal pDeviceName As String, _
ByVal pDevModeOutput As IntPtr, _
ByVal pDevModeInput As IntPtr, _
ByVal fMode As Integer) As Integer
    End Function

    Friend Declare Function GlobalFree Lib "kernel32.dll" Alias "GlobalFree" (ByVal hMem As IntPtr) As IntPtr
    Friend Declare Function GlobalLock Lib "kernel32.dll" Alias "GlobalLock" (ByVal handle As IntPtr) As IntPtr
    Friend Declare Function GlobalUnlock Lib "kernel32.dll" Alias "GlobalUnlock" (ByVal handle As IntPtr) As Boolean

#End Region

    ''' <summary>
    ''' Private, so the class is used only through its shared member.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' 指定した<see cref="PrinterSettings"/>を<see cref="System.Printing.PrintQueue"/>が返すDevModeに変換します.
    ''' </summary>
    Public Shared Function ConvertDevMode(ByVal settings As PrinterSettings) As Byte()

        ' 印刷機ハンドルを取得する.
        Dim hPrinter As IntPtr
        ' An unknown printer name makes OpenPrinter fail, which surfaces as
        ' InvalidPrinterException for these settings.
        If (Not OpenPrinter(settings.PrinterName, hPrinter, IntPtr.Zero)) Then
            Throw New InvalidPrinterException(settings)
        End If
        ' The nested Try blocks release resources in reverse order of acquisition: unlock, then
        ' free the DEVMODE handle, then close the printer, whether the copy succeeds or throws.
        Try

            ' DEVMODE大きさを取得する.
            Dim nBytesNeeded As Integer = DocumentProperties(IntPtr.Zero, hPrinter, settings.PrinterName, IntPtr.Zero, IntPtr.Zero, 0)

            ' DEVMODEのオクテット配列.
            Dim devModeArray As Byte() = New Byte(nBytesNeeded - 1) {}

            ' DEVMODEポインタを取得する.
            Dim devModePtr As IntPtr = settings.GetHdevmode()
            Try

                ' ポインタからDEVMODE原点を取得する.
                Dim devModeAddr As IntPtr = GlobalLock(devModePtr)
                ' GlobalLock returns zero when the handle can't be locked; the outer Finally
                ' blocks still free the handle and close the printer.
                If (devModeAddr = IntPtr.Zero) Then
                    Throw New InvalidPrinterException(settings)
                End If
                Try

                    ' DEVMODEをコピーする.
                    Runtime.InteropServices.Marshal.Copy(devModeAddr, devModeArray, 0, nBytesNeeded)

                    ' The copy length is the size DocumentProperties reports with a zero mode, so
                    ' the array holds the whole DEVMODE as the driver sizes it, including its
                    ' private part.
                    Return devModeArray

                Finally
                    GlobalUnlock(devModeAddr)
                End Try
            Finally
                ' GetHdevmode gives the caller a new global memory block, so it is released here
                ' once the bytes are copied.
                GlobalFree(devModePtr)
            End Try
        Finally
            ClosePrinter(hPrinter)
        End Try

    End Function

End Class

''' <summary>
''' Holder of three strings; PrintModel creates one instance per model and exposes it to the bound
''' page content.
''' </summary>
Public Class Marginalia

#Region "プロパティ"

    ''' <summary>
    ''' 所有者.
    ''' </summary>
    Public Property Proprietor As String

    ''' <summary>
    ''' 組織単位.
    ''' </summary>
    Public Property MemberNumberAndForceInput As String

    ''' <summary>
    ''' 印刷日時.
    ''' </summary>
    Public Property PrintingDate As String

#End Region


End Class

''' <summary>
''' Immutable pairing of colour and copy type. The constructor takes chroma first.
''' PageLevelPrintSettings reads ChromaType from it for both the base colour and the ticket's
''' OutputColor.
''' </summary>
Public Class SheetLayoutDesign

#Region "フィールド"

    Private ReadOnly _copyType As CopyTypes

    Private ReadOnly _chromaType As ChromaTypes

#End Region

#Region "コンストラクタ"

    Public Sub New(ByVal chromaType As ChromaTypes, ByVal copyType As CopyTypes)
        _copyType = copyType
        _chromaType = chromaType
    End Sub

#End Region


    Public ReadOnly Property CopyType As CopyTypes
        Get
            Return _copyType
        End Get
    End Property

    Public ReadOnly Property ChromaType As ChromaTypes
        Get
            Return _chromaType
        End Get
    End Property

End Class
