' Declares the callback signatures for completion notifications of the MeldeVik web-service
' operations, with one delegate per operation. Each delegate takes the raising object as Object
' plus an operation-specific ...CompletedEventArgs instance. Every delegate carries
' GeneratedCodeAttribute naming System.Web.Services as the producing tool. The delegates hold no
' state and impose no call order themselves. A subscriber attaches a method whose parameters fit
' one of these types, and the code that raises the matching Completed notification invokes it and
' passes the args object.
Option Strict On
Option Explicit On


Namespace MeldeVik
    
    ''' <summary>
    ''' Every handler below has this shape, with sender typed as Object. A handler that needs the
    ''' raising object must cast it explicitly with DirectCast or CType, because Option Strict On
    ''' forbids the implicit narrowing conversion from Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCommunityCompletedEventHandler(ByVal sender As Object, ByVal e As GetCommunityCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetGroupCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic's relaxed delegate conversion lets AddHandler bind a method with no parameters
    ''' at all to this type, which suits a handler that only needs to know the call finished. Any
    ''' parameters the method does declare must accept an Object and a
    ''' DebitCreditCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DebitCreditCompletedEventHandler(ByVal sender As Object, ByVal e As DebitCreditCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ClearJobRecordCompletedEventHandler(ByVal sender As Object, ByVal e As ClearJobRecordCompletedEventArgs)
    
    ''' <summary>
    ''' GeneratedCodeAttribute is metadata only, and invoking an AutoTerminalCompletedEventHandler
    ''' behaves the same with or without it. Code-analysis tools can use it to recognise
    ''' tool-produced members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutoTerminalCompletedEventHandler(ByVal sender As Object, ByVal e As AutoTerminalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetLIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetLIDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEditTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetEditTransactionsCompletedEventArgs)
    
    ''' <summary>
    ''' An instance of GetCIDTransactionsCompletedEventHandler cannot be stored in a variable of the
    ''' neighbouring GetEditTransactions type. Delegate types do not convert by signature alone; the
    ''' target method has to be bound again to the other type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCIDTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCIDTransactionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRaceProgramCompletedEventHandler(ByVal sender As Object, ByVal e As GetRaceProgramCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetBetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBetsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetBetDatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetBetDatesCompletedEventArgs)
    
    ''' <summary>
    ''' Like every .NET delegate, GetBetStatusCompletedEventHandler is multicast. Several handlers
    ''' combined into one instance run in the order they were added, and an exception thrown by one
    ''' of them stops the rest from running.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetBetStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetBetStatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOutsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOutsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetAxsControlCompletedEventHandler(ByVal sender As Object, ByVal e As GetAxsControlCompletedEventArgs)
    
    ''' <summary>
    ''' A field of this type that was never assigned is Nothing, and calling Invoke on it throws
    ''' NullReferenceException. Visual Basic's RaiseEvent, by contrast, does nothing when an event
    ''' of this type has no subscribers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AdjustAccountCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustAccountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCashReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetCashReportCompletedEventArgs)
    
    ''' <summary>
    ''' GetCashReportVen has its own delegate and args type, separate from GetCashReport above. A
    ''' single method meant to serve both notifications needs two overloads, or a parameter type
    ''' that both args classes convert to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCashReportVenCompletedEventHandler(ByVal sender As Object, ByVal e As GetCashReportVenCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCashFlowCompletedEventHandler(ByVal sender As Object, ByVal e As GetCashFlowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDayReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetDayReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDateSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetDateSummaryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetBetsReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetBetsReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPoolsReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetPoolsReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetBetsPaidReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetBetsPaidReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CashFileCompletedEventHandler(ByVal sender As Object, ByVal e As CashFileCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so GETInedaCompletedEventHandler would clash with
    ''' any type spelled GetInedaCompletedEventHandler in this namespace. References to it compile
    ''' whatever their casing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GETInedaCompletedEventHandler(ByVal sender As Object, ByVal e As GETInedaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPoolsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPoolsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOrgRecordCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrgRecordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRaceResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetRaceResultCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMonitorTracksCompletedEventHandler(ByVal sender As Object, ByVal e As GetMonitorTracksCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetJobRecordCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobRecordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCmyRecordCompletedEventHandler(ByVal sender As Object, ByVal e As GetCmyRecordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetFilePathCompletedEventHandler(ByVal sender As Object, ByVal e As GetFilePathCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRacesCompletedEventHandler(ByVal sender As Object, ByVal e As GetRacesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEventCompletedEventHandler(ByVal sender As Object, ByVal e As GetEventCompletedEventArgs)
    
    ''' <summary>
    ''' The full name is MeldeVik.ATRstreamURLCompletedEventHandler, and the project's root
    ''' namespace is prefixed to it if one is set. The same holds for every delegate in this
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ATRstreamURLCompletedEventHandler(ByVal sender As Object, ByVal e As ATRstreamURLCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetBalanceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub BalanceGalvatecCompletedEventHandler(ByVal sender As Object, ByVal e As BalanceGalvatecCompletedEventArgs)
    
    ''' <summary>
    ''' DelPinMap and AddPinMap are separate delegate types, as are AddGroup/DeleteGroup and
    ''' AddVenue/DeleteVenue below. Each add or delete notification must be wired to a handler of
    ''' its own type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DelPinMapCompletedEventHandler(ByVal sender As Object, ByVal e As DelPinMapCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddPinMapCompletedEventHandler(ByVal sender As Object, ByVal e As AddPinMapCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddGroupCompletedEventHandler(ByVal sender As Object, ByVal e As AddGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DeleteGroupCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DeleteVenueCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteVenueCompletedEventArgs)
    
    ''' <summary>
    ''' A further notification follows this same pattern: a delegate taking (sender As Object, e As
    ''' its ...CompletedEventArgs) and marked with the same attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddVenueCompletedEventHandler(ByVal sender As Object, ByVal e As AddVenueCompletedEventArgs)
    
End Namespace
