' Declares the managed entry points into the native pdiscan64.dll scanner library, plus a few
' kernel32 and user32 functions, so VB code can drive the scanner through platform invoke. Work
' revolves around a scanning handle that PdAllocateScanningHandle writes back by reference. Every
' other library declaration except PdSaveImageToDisk takes that handle as its first argument. The
' Functions return a pdiscan_errors code, while the five error-detail Subs return nothing. Results
' come back through ByRef integers, through unmanaged buffers that the caller allocates and passes
' as IntPtr, or through delegates installed with PdInstallCallback that the native side invokes.
Imports System.Runtime.InteropServices
Imports System.Text

Namespace PDIScan64

''' <summary>
''' Declare statements inside a class are implicitly Shared, and the DllImport functions are
''' declared Shared, so every member is called on the type and no instance is ever needed.
''' </summary>
Public Class PdiScanWrap64

#Region "Delegates"

    ' PdiScanWrap64.PageEndCallback
    Public Delegate Sub PageEndCallback(ByVal PageNumber As Integer, ByVal FrontSideDIB As IntPtr, _
                                ByVal BackSideDIB As IntPtr, ByRef AbortRequested As Integer, ByVal UserData As IntPtr)

    ' PdiScanWrap64.ImprinterStringCallback
    Public Delegate Sub ImprinterStringCallback(ByVal PageNumber As Integer, ByVal ImprinterString As IntPtr, ByVal UserData As IntPtr)

    ' PdiScanWrap64.PageEjectCallback
    Public Delegate Sub PageEjectCallback(ByVal PageNumber As Integer, ByRef EjectDirection As pd_eject_directions, ByVal UserData As IntPtr)

    ' PdiScanWrap64.PageProcessedDataCallback
    Public Delegate Sub PageProcessedDataCallback(ByVal PageNumber As Integer, ByVal ePage As Integer, ByVal eType As Integer, ByVal CurrentElement As Integer, _
                                                  ByVal MaxElements As Integer, ByVal DataSize As Integer, ByVal Data As IntPtr, ByVal eBuf As Integer, _
                                                  ByVal UserData As IntPtr)

    ' PdiScanWrap64.RawModeDataReceivedCallback
    Public Delegate Sub RawModeDataReceivedCallback(ByVal MessageType As Integer, ByVal Data As IntPtr, ByVal DataSize As Integer, _
                                <MarshalAs(UnmanagedType.LPStr)> ByVal UserData As String)

    ' PdiScanWrap64.ScanningErrorCallback
    Public Delegate Sub ScanningErrorCallback(ByVal ScanningError As pdiscan_errors, <MarshalAs(UnmanagedType.LPStr)> ByVal ExtraInfo As String, ByVal UserData As IntPtr)

#End Region

#Region "Windows API"

    ''' <summary>
    ''' The five PdInstallCallback overloads bind to the same native export and differ only in
    ''' delegate type, so the marshaler can build a function pointer of the right signature. The
    ''' caller must keep each passed delegate referenced in managed code for as long as the library
    ''' may call it; otherwise the garbage collector can reclaim it and the native pointer dangles.
    ''' </summary>
    Public Declare Auto Function PdInstallCallback Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As PageEndCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' This overload is for the eject callback, whose EjectDirection is ByRef so the handler can
    ''' write a pd_eject_directions value back into native memory.
    ''' </summary>
    Public Declare Auto Function PdInstallCallback Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As PageEjectCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' This overload is for the error callback; its ExtraInfo string is marshaled as ANSI (LPStr)
    ''' whatever the Auto character set of the Declare.
    ''' </summary>
    Public Declare Auto Function PdInstallCallback Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As ScanningErrorCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' This overload is for the imprinter callback, which receives the string as a raw IntPtr; the
    ''' handler must convert it itself.
    ''' </summary>
    Public Declare Auto Function PdInstallCallback Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As ImprinterStringCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' This overload is for the processed-data callback, which hands over Data as a pointer plus
    ''' DataSize. The bytes must be copied out during the call if they are needed later.
    ''' </summary>
    Public Declare Auto Function PdInstallCallback Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As PageProcessedDataCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' ScanningHandle is ByRef because the library writes the new handle into it. ExtraInfo is
    ''' passed through as a raw pointer, and IntPtr.Zero is a valid value to pass.
    ''' </summary>
    Public Declare Auto Function PdAllocateScanningHandle Lib "pdiscan64.dll" (ByRef ScanningHandle As IntPtr, _
                                                                         ByVal ExtraInfo As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' Releases the handle produced by PdAllocateScanningHandle; that IntPtr value should not be
    ''' passed to any other declaration afterwards.
    ''' </summary>
    Public Declare Auto Function PdDeallocateScanningHandle Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' Count is ByRef and is written by the call. Valid indexes for PdGetScannerListItem then run
    ''' from 0 to Count - 1.
    ''' </summary>
    Public Declare Auto Function PdGetScannerListCount Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, ByRef Count As Integer) As pdiscan_errors

    ''' <summary>
    ''' pScannerName is a caller-owned unmanaged buffer passed with no length, so it must be large
    ''' enough for any name. The caller allocates it before the call and frees it afterwards.
    ''' </summary>
    Public Declare Auto Function PdGetScannerListItem Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, ByVal ScannerListIndex As Integer, ByVal pScannerName As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' ScannerName is forced to ANSI by LPStr. A name read back from PdGetScannerListItem can be
    ''' converted to a String and passed here.
    ''' </summary>
    Public Declare Auto Function PdConnectToScanner Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                    <MarshalAs(UnmanagedType.LPStr)> ByVal ScannerName As String, _
                                                                    ByVal AsynchronousMode As UInteger) As pdiscan_errors

    ''' <summary>
    ''' Takes only the handle; connection state lives on the native side, keyed by that handle.
    ''' </summary>
    Public Declare Auto Function PdDisconnectFromScanner Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdEnableFeeder Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdDisableFeeder Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' SinglePage is a 32-bit unsigned flag; zero and nonzero are the only distinction this
    ''' signature expresses.
    ''' </summary>
    Public Declare Auto Function PdScan Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, ByVal SinglePage As UInteger) As pdiscan_errors

    ''' <summary>
    ''' FrontEjectAvailable comes back as a UInteger written through the reference; test it against
    ''' zero rather than against a specific value.
    ''' </summary>
    Public Declare Auto Function PdIsFrontEjectAvailable Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, ByRef FrontEjectAvailable As UInteger) As pdiscan_errors

    ''' <summary>
    ''' Filename is marshaled as ANSI, so characters outside the current code page are lost in
    ''' transit. GetShortPathName below can turn such a path into its 8.3 form first.
    ''' </summary>
    Public Declare Auto Function PdLoadScannerConfiguration Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                            <MarshalAs(UnmanagedType.LPStr)> ByVal Filename As String) As pdiscan_errors

    Public Declare Auto Function PdSaveScannerConfiguration Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                            <MarshalAs(UnmanagedType.LPStr)> ByVal Filename As String) As pdiscan_errors

    ''' <summary>
    ''' EjectDirection is passed by value here, unlike the ByRef value in PageEjectCallback.
    ''' </summary>
    Public Declare Auto Function PdEjectDocument Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                 ByVal EjectDirection As pd_eject_directions) As pdiscan_errors

    ''' <summary>
    ''' DIBToImprint is a raw pointer or handle to a device-independent bitmap that stays owned by
    ''' the caller.
    ''' </summary>
    Public Declare Auto Function PdSetImprinterBitmap Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, ByVal DIBToImprint As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdResetScanner Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                <MarshalAs(UnmanagedType.LPStr)> ByVal ScannerName As String, _
                                                                ByVal ResetType As Integer) As pdiscan_errors

    ''' <summary>
    ''' Status is a caller-allocated unmanaged buffer that the call fills; its layout is not
    ''' described by this declaration.
    ''' </summary>
    Public Declare Auto Function PdGetScannerStatus Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, ByVal Status As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' The first argument is an image handle rather than the scanning handle, such as the
    ''' FrontSideDIB or BackSideDIB received in PageEndCallback.
    ''' </summary>
    Public Declare Auto Function PdSaveImageToDisk Lib "pdiscan64.dll" (ByVal ImageHandle As IntPtr, _
                                                                   <MarshalAs(UnmanagedType.LPStr)> ByVal Filename As String) As pdiscan_errors

    ''' <summary>
    ''' The tag queries take a pdiscan_tags value. DataType is written back as pd_data_types, which
    ''' tells whether the Long or String accessors apply.
    ''' </summary>
    Public Declare Auto Function PdGetTagDataType Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                  ByVal TagID As pdiscan_tags, _
                                                                  ByRef DataType As pd_data_types) As pdiscan_errors
    Public Declare Auto Function PdGetTagChoiceType Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                    ByVal TagID As pdiscan_tags, _
                                                                    ByRef ChoiceType As pd_choice_types) As pdiscan_errors

    ''' <summary>
    ''' ReadOnly is bracketed because it is a Visual Basic keyword. The flag is a UInteger where
    ''' nonzero means set.
    ''' </summary>
    Public Declare Auto Function PdIsTagReadOnly Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                 ByVal TagID As pdiscan_tags, _
                                                                 ByRef [ReadOnly] As UInteger) As pdiscan_errors

    ''' <summary>
    ''' Count is written back. Indexes passed to PdGetTagChoiceLong and PdGetTagChoiceString range
    ''' from 0 to Count - 1.
    ''' </summary>
    Public Declare Auto Function PdGetTagChoiceCount Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                     ByVal TagID As pdiscan_tags, _
                                                                     ByRef Count As Integer) As pdiscan_errors


    ''' <summary>
    ''' The "Long" functions map C long to VB Integer. Windows x64 uses the LLP64 model, where long
    ''' stays 32 bits, so Integer matches its size.
    ''' </summary>
    Public Declare Auto Function PdGetTagChoiceLong Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                    ByVal TagID As pdiscan_tags, _
                                                                    ByVal Index As Integer, _
                                                                    ByRef Value As Integer) As pdiscan_errors

    ''' <summary>
    ''' Value is a caller-allocated buffer, and ValueBufferLength is ByRef so the call can read the
    ''' buffer size and write a length back. The same buffer pattern applies to
    ''' PdGetTagDefaultString and PdGetTagString.
    ''' </summary>
    Public Declare Auto Function PdGetTagChoiceString Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                      ByVal TagID As pdiscan_tags, _
                                                                      ByVal Index As Integer, _
                                                                      ByVal Value As IntPtr, _
                                                                      ByRef ValueBufferLength As Integer) As pdiscan_errors

    Public Declare Auto Function PdGetTagDefaultLong Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                     ByVal TagID As pdiscan_tags, _
                                                                     ByRef Value As Integer) As pdiscan_errors

    Public Declare Auto Function PdGetTagDefaultString Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                       ByVal TagID As pdiscan_tags, _
                                                                       ByVal Value As IntPtr, _
                                                                       ByRef ValueBufferLength As Integer) As pdiscan_errors

    Public Declare Auto Function PdGetTagLong Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                              ByVal TagID As pdiscan_tags, _
                                                              ByRef Value As Integer) As pdiscan_errors

    Public Declare Auto Function PdGetTagString Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                ByVal TagID As pdiscan_tags, _
                                                                ByVal Value As IntPtr, _
                                                                ByRef ValueBufferLength As Integer) As pdiscan_errors

    ''' <summary>
    ''' Value is a 32-bit Integer by value; see PdGetTagChoiceLong for why Integer matches the
    ''' native long.
    ''' </summary>
    Public Declare Auto Function PdSetTagLong Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                              ByVal TagID As pdiscan_tags, _
                                                              ByVal Value As Integer) As pdiscan_errors

    ''' <summary>
    ''' Value is marshaled as an ANSI string, so no buffer or length is involved when setting a
    ''' string tag.
    ''' </summary>
    Public Declare Auto Function PdSetTagString Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                ByVal TagID As pdiscan_tags, _
                                                                <MarshalAs(UnmanagedType.LPStr)> ByVal Value As String) As pdiscan_errors

    ''' <summary>
    ''' These error-detail routines are Subs with no return code, so their own failure cannot be
    ''' detected. The description is written into the caller-supplied IntPtr buffer.
    ''' </summary>
    Public Declare Auto Sub PdGetErrorShortDescription Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                         ByVal ErrorCode As pdiscan_errors, _
                                                                         ByVal ShortDescription As IntPtr)

    Public Declare Auto Sub PdGetErrorLongDescription Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                         ByVal ErrorCode As pdiscan_errors, _
                                                                         ByVal LongDescription As IntPtr)

    ''' <summary>
    ''' Reads extra information kept on the scanning handle, so it reflects whatever the library
    ''' last recorded for that handle.
    ''' </summary>
    Public Declare Auto Sub PdGetErrorExtraInfo Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                         ByVal ExtraInfo As IntPtr)

    Public Declare Auto Sub PdGetErrorSourceFileName Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                     ByVal SourceFileName As IntPtr)

    ''' <summary>
    ''' The line number comes back through a ByRef Integer rather than a buffer.
    ''' </summary>
    Public Declare Auto Sub PdGetErrorSourceFileLineNumber Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                           ByRef SourceFileLineNumber As Integer)

    ''' <summary>
    ''' Three separate caller-allocated buffers are filled: scanner type, firmware version and CPLD
    ''' version.
    ''' </summary>
    Public Declare Auto Function PdGetFirmwareInformation Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                          ByVal ScannerType As IntPtr, _
                                                                          ByVal FirmwareVersion As IntPtr, _
                                                                          ByVal CPLDVersion As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' Every parameter here is a raw IntPtr, so what each one means depends on Type and the caller
    ''' must marshal each argument by hand.
    ''' </summary>
    Public Declare Auto Function PdDiagnosticFunction Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                      ByVal Type As Integer, _
                                                                      ByVal Param1 As IntPtr, _
                                                                      ByVal Param2 As IntPtr, _
                                                                      ByVal Param3 As IntPtr, _
                                                                      ByVal Param4 As IntPtr, _
                                                                      ByVal Param5 As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' This overload binds the same export but puts a RawModeDataReceivedCallback in the second
    ''' parameter slot. The delegate must stay referenced for as long as the library may still call
    ''' it.
    ''' </summary>
    Public Declare Auto Function PdDiagnosticFunction Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                  ByVal Type As Integer, _
                                                                  ByVal Param1 As IntPtr, _
                                                                  ByVal CallbackFunction As RawModeDataReceivedCallback, _
                                                                  ByVal Param3 As IntPtr, _
                                                                  ByVal Param4 As IntPtr, _
                                                                  ByVal Param5 As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdInternalFunction Lib "pdiscan64.dll" (ByVal ScanningHandle As IntPtr, _
                                                                      ByVal Type As Integer, _
                                                                      ByVal Param1 As IntPtr, _
                                                                      ByVal Param2 As IntPtr, _
                                                                      ByVal Param3 As IntPtr, _
                                                                      ByVal Param4 As IntPtr, _
                                                                      ByVal Param5 As IntPtr) As pdiscan_errors

    'Copy of Kernel32 and User32 Functions
    <DllImport("kernel32.dll", EntryPoint:="GlobalLock")>
    Public Shared Function GlobalLock(ByVal hMem As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Returns the size in bytes of a global memory block as a UIntPtr, which is 64 bits wide in a
    ''' 64-bit process; a result of 0 signals failure.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GlobalSize")>
    Public Shared Function GlobalSize(ByVal hMem As IntPtr) As UIntPtr
    End Function

    ''' <summary>
    ''' Each successful GlobalLock must be matched by one GlobalUnlock. The call returns False once
    ''' the lock count reaches zero, and also on error.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GlobalUnlock")>
    Public Shared Function GlobalUnlock(ByVal hMem As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' The return value is the length copied, excluding the terminator. If shortPath is too small,
    ''' it is the size required including the terminator, and 0 means failure. Volumes without 8.3
    ''' names yield the long path unchanged.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetShortPathName", CharSet:=CharSet.Auto)>
    Public Shared Function GetShortPathName(<MarshalAs(UnmanagedType.LPTStr)> ByVal path As String, _
                                            <MarshalAs(UnmanagedType.LPTStr)> ByVal shortPath As System.Text.StringBuilder, _
                                            ByVal shortPathLength As Integer) As Integer
    End Function

    ''' <summary>
    ''' SendMessage blocks until the target window's procedure has processed the message and returns
    ''' that procedure's result.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' PostMessage only queues the message and returns at once, with nonzero meaning the message
    ''' was queued. The caller therefore never waits on the window's thread.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="PostMessage", CharSet:=CharSet.Auto)>
    Public Shared Function PostMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    End Function
#End Region

End Class

End Namespace
