Imports System.Runtime.InteropServices

Namespace PDIScan32

''' <summary>
''' The 32-bit twin of PdiScanWrap64 for pdiscan.dll, with the members TermA uses.
''' </summary>
Public Class PdiScanWrap32

    ''' <summary>
    ''' The native code calls this once per page. It passes the page number, two DIB pointers and
    ''' the UserData value given at install time. AbortRequested is ByRef, so whatever the handler
    ''' writes to it goes back to the native caller.
    ''' </summary>
    Public Delegate Sub PageEndCallback(ByVal PageNumber As Integer, ByVal FrontSideDIB As IntPtr, _
                                ByVal BackSideDIB As IntPtr, ByRef AbortRequested As Integer, ByVal UserData As IntPtr)

    ''' <summary>
    ''' EjectDirection is ByRef, so the handler's choice of pd_eject_directions is written back to
    ''' the native caller for that page.
    ''' </summary>
    Public Delegate Sub PageEjectCallback(ByVal PageNumber As Integer, ByRef EjectDirection As pd_eject_directions, ByVal UserData As IntPtr)

    ''' <summary>
    ''' Every argument arrives by value as an Integer or a raw pointer. Data is an unmanaged IntPtr
    ''' that must be read with Marshal before use.
    ''' </summary>
    Public Delegate Sub PageProcessedDataCallback(ByVal PageNumber As Integer, ByVal ePage As Integer, ByVal eType As Integer, ByVal CurrentElement As Integer, _
                                                  ByVal MaxElements As Integer, ByVal DataSize As Integer, ByVal Data As IntPtr, ByVal eBuf As Integer, _
                                                  ByVal UserData As IntPtr)

    ''' <summary>
    ''' ExtraInfo arrives as an ANSI C string and is converted into a .NET String before the handler
    ''' runs.
    ''' </summary>
    Public Delegate Sub ScanningErrorCallback(ByVal ScanningError As pdiscan_errors, <MarshalAs(UnmanagedType.LPStr)> ByVal ExtraInfo As String, ByVal UserData As IntPtr)

    ''' <summary>
    ''' The four PdInstallCallback overloads share one entry point and differ only in delegate type.
    ''' VB picks the overload from the delegate passed, so WhichCallback must name the callback that
    ''' matches that signature. The delegate must stay referenced, for example in a field, for as
    ''' long as the handle can call it, because the native function pointer does not keep it alive.
    ''' </summary>
    Public Declare Auto Function PdInstallCallback Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As PageEndCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdInstallCallback Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As PageEjectCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdInstallCallback Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As ScanningErrorCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdInstallCallback Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, _
                                                                   ByVal WhichCallback As pd_callback_types, _
                                                                   ByVal CallbackFunction As PageProcessedDataCallback, _
                                                                   ByVal UserData As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' The new handle is written back through ScanningHandle. Every other call here takes that
    ''' handle until PdDeallocateScanningHandle releases it.
    ''' </summary>
    Public Declare Auto Function PdAllocateScanningHandle Lib "pdiscan.dll" (ByRef ScanningHandle As IntPtr, _
                                                                         ByVal ExtraInfo As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdDeallocateScanningHandle Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' Returns the count, so items are read with indexes 0 to Count - 1 through
    ''' PdGetScannerListItem.
    ''' </summary>
    Public Declare Auto Function PdGetScannerListCount Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, ByRef Count As Integer) As pdiscan_errors

    ''' <summary>
    ''' pScannerName is passed by value as a pointer, so the caller must supply unmanaged memory for
    ''' the name.
    ''' </summary>
    Public Declare Auto Function PdGetScannerListItem Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, ByVal ScannerListIndex As Integer, ByVal pScannerName As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' The MarshalAs attribute forces ANSI for ScannerName even though the declaration uses Auto.
    ''' </summary>
    Public Declare Auto Function PdConnectToScanner Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, _
                                                                    <MarshalAs(UnmanagedType.LPStr)> ByVal ScannerName As String, _
                                                                    ByVal AsynchronousMode As UInteger) As pdiscan_errors

    Public Declare Auto Function PdDisconnectFromScanner Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr) As pdiscan_errors

    Public Declare Auto Function PdEnableFeeder Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr) As pdiscan_errors

    ''' <summary>
    ''' Like every call here, PdScan reports failure only through the returned pdiscan_errors value,
    ''' never by throwing, so callers must check it.
    ''' </summary>
    Public Declare Auto Function PdScan Lib "pdiscan.dll" (ByVal ScanningHandle As IntPtr, ByVal SinglePage As UInteger) As pdiscan_errors

End Class

End Namespace
