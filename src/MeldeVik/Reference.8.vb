' Declares the handler signatures for the completion events of asynchronous service operations,
' one delegate per operation name, all inside the MeldeVik namespace. Each delegate is a Sub
' taking the raising object as Object and an argument object e whose type is named after the
' operation, so a handler learns the outcome only through e. Two operations, oblanixAppendPools
' and oblanixBetStatus, take plain System.ComponentModel.AsyncCompletedEventArgs instead. The
' declarations hold no state and do not refer to one another, so they can be wired, reordered or
' changed independently, provided every handler method keeps matching the parameter list of the
' delegate it is attached to.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MeldeVik
    
    ''' <summary>
    ''' Being a Sub, a handler of this or any delegate here cannot return a value to the code that
    ''' raises the event; whatever it wants to keep must be stored in its own fields or passed on by
    ''' a further call. Every declaration below shares this two-parameter shape, with only the type
    ''' of e changing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub cashTransferLogCompletedEventHandler(ByVal sender As Object, ByVal e As cashTransferLogCompletedEventArgs)
    
    ''' <summary>
    ''' sender is typed Object, so a handler that needs the raising object must cast it first:
    ''' DirectCast(sender, SomeType) throws InvalidCastException when the object is of another type,
    ''' whereas TryCast returns Nothing, which then needs a check before any member is used.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub cashOutCompletedEventHandler(ByVal sender As Object, ByVal e As cashOutCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic relaxed delegate conversion lets AddressOf bind a method with no parameters at
    ''' all, such as Sub OnCancelDone(), to this type when neither sender nor e is needed; such a
    ''' handler runs on every completion but cannot tell a failed or cancelled call from a finished
    ''' one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub cancelVoucherCompletedEventHandler(ByVal sender As Object, ByVal e As cancelVoucherCompletedEventArgs)
    
    ''' <summary>
    ''' GetRunners here and GetRunner below differ by one letter yet are separate delegate types
    ''' with separate argument types, so a handler written for one does not attach to the other's
    ''' event; a signature error at AddHandler is usually the sign that the two were swapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetRunnersCompletedEventHandler(ByVal sender As Object, ByVal e As GetRunnersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetRunnerCompletedEventHandler(ByVal sender As Object, ByVal e As GetRunnerCompletedEventArgs)
    
    ''' <summary>
    ''' GeneratedCodeAttribute only stores the name of the producing tool as metadata; it alters no
    ''' runtime behaviour, but analysis tools commonly skip members that carry it, so hand edits to
    ''' these declarations are not checked by such rules.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetRacesPoolsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRacesPoolsCompletedEventArgs)
    
    ''' <summary>
    ''' Every delegate type is multicast: adding the same handler twice gives an invocation list of
    ''' two entries, so one completion then runs the method twice, and a single RemoveHandler leaves
    ''' one entry still attached. Code that wires handlers on a path that can repeat, such as a form
    ''' being shown again, must detach first or track whether it already attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub RequestVoucherCompletedEventHandler(ByVal sender As Object, ByVal e As RequestVoucherCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler matches by target object and method, so a fresh AddressOf on the same instance
    ''' method detaches the earlier one; passing the method of a different instance matches nothing,
    ''' leaves the original attached and raises no error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub agentBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As agentBalanceCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate types are distinct even when their parameter lists agree exactly, so a variable of
    ''' one cannot hold an instance of another; an instance must be rewrapped, as in New
    ''' agentReturnCompletedEventHandler(AddressOf d.Invoke), which compiles only when the two
    ''' parameter lists are compatible.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub agentDrawCompletedEventHandler(ByVal sender As Object, ByVal e As agentDrawCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub agentReturnCompletedEventHandler(ByVal sender As Object, ByVal e As agentReturnCompletedEventArgs)
    
    ''' <summary>
    ''' Attached handlers run one after another on the thread that raises the event, and an
    ''' exception thrown by one prevents every later handler in the list from running, so a handler
    ''' here that can fail should catch its own errors if other listeners must still see the
    ''' completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub agentSignInCompletedEventHandler(ByVal sender As Object, ByVal e As agentSignInCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub agentSignOutCompletedEventHandler(ByVal sender As Object, ByVal e As agentSignOutCompletedEventArgs)
    
    ''' <summary>
    ''' callBetStatus, lstBetStatus and oblanixBetStatus are three distinct completion types. Only
    ''' callBetStatus and lstBetStatus carry their own argument classes; a handler must be wired to
    ''' the event of the call it actually started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub callBetStatusCompletedEventHandler(ByVal sender As Object, ByVal e As callBetStatusCompletedEventArgs)
    
    ''' <summary>
    ''' The argument type named here fixes what a handler can read after completion; changing it
    ''' breaks every handler whose e parameter names the old type, because AddHandler and Handles
    ''' clauses check the signature at compile time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub callRaceResultsCompletedEventHandler(ByVal sender As Object, ByVal e As callRaceResultsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixAccountBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixAccountBalanceCompletedEventArgs)
    
    ''' <summary>
    ''' oblanixAppendPools has no result type: its event passes plain AsyncCompletedEventArgs. A
    ''' handler can learn only three things from it: whether the call failed (e.Error is not
    ''' Nothing), whether it was cancelled (e.Cancelled), and which caller started it (e.UserState).
    ''' Nothing the service returns is delivered through this event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixAppendPoolsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' oblanixBetStatus also passes plain AsyncCompletedEventArgs, so its completion reports no bet
    ''' status at all. Test e.Error and e.Cancelled before treating the call as done. Read a status
    ''' from callBetStatus or lstBetStatus instead, whose argument types differ from this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixBetStatusCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' oblanixAppendPools and oblanixBetStatus above share the parameter list (Object,
    ''' AsyncCompletedEventArgs), so one method can be attached to both events; inside it the type
    ''' of e cannot tell the two apart, so the method must rely on the state object given when each
    ''' call was started. This delegate and those that follow return to operation-specific argument
    ''' types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixQueueStatusCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixQueueStatusCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for the two plain-argument events above can be exercised without any service call
    ''' by invoking it directly with New AsyncCompletedEventArgs(Nothing, False, token), whose three
    ''' arguments set Error, Cancelled and UserState in that order; passing an exception as the
    ''' first argument simulates a failed call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixDateSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixDateSummaryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixGetEditTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixGetEditTransactionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixCustomerBatchStatusCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixCustomerBatchStatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixCustomerBatchFilesCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixCustomerBatchFilesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixCustomerCouponsCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixCustomerCouponsCompletedEventArgs)
    
    ''' <summary>
    ''' AddHandler with a lambda creates a delegate that a later RemoveHandler with an
    ''' identical-looking lambda does not match, since each lambda is a separate method; store the
    ''' lambda in a variable of this delegate type and pass that same variable to both statements
    ''' when detaching is needed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixCustomerRegisterCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixCustomerRegisterCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixOpenCardsCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixOpenCardsCompletedEventArgs)
    
    ''' <summary>
    ''' Both parameters are ByVal, so assigning a new object to sender or e inside a handler changes
    ''' only the handler's local copy of the reference; the raiser and later handlers in the list
    ''' still receive the original objects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub oblanixTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As oblanixTransactionsCompletedEventArgs)
    
    ''' <summary>
    ''' Combining delegates of different types, for example a
    ''' findW2gTransactionsCompletedEventHandler with a resolveW2gTransactionCompletedEventHandler
    ''' through Delegate.Combine, throws ArgumentException at run time, so handlers for these two
    ''' operations must be kept in separately typed variables.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub findW2gTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As findW2gTransactionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub resolveW2gTransactionCompletedEventHandler(ByVal sender As Object, ByVal e As resolveW2gTransactionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub putJackpotCompletedEventHandler(ByVal sender As Object, ByVal e As putJackpotCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so declaring a GetJackpotCompletedEventHandler in this
    ''' namespace would collide with this getJackpot declaration; Visual Basic references may use
    ''' any casing, while C# callers must write the exact casing shown here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub getJackpotCompletedEventHandler(ByVal sender As Object, ByVal e As getJackpotCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub getTimeCompletedEventHandler(ByVal sender As Object, ByVal e As getTimeCompletedEventArgs)
    
    ''' <summary>
    ''' Public accessibility makes the type usable by any assembly that references this one;
    ''' narrowing it to Friend breaks external code that declares variables or handlers of this
    ''' type, even though code inside the assembly still compiles.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub initializeGameServerCompletedEventHandler(ByVal sender As Object, ByVal e As initializeGameServerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub lstBetStatusCompletedEventHandler(ByVal sender As Object, ByVal e As lstBetStatusCompletedEventArgs)
    
    ''' <summary>
    ''' Code in the class that declares an event of this type can avoid the stop-on-exception rule
    ''' by looping over the delegate's GetInvocationList and calling each handler inside its own Try
    ''' block; outside that class only AddHandler and RemoveHandler are available, not the
    ''' invocation list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyCycleDataCompletedEventHandler(ByVal sender As Object, ByVal e As notifyCycleDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyProgramOpenCompletedEventHandler(ByVal sender As Object, ByVal e As notifyProgramOpenCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyRaceOfficialCompletedEventHandler(ByVal sender As Object, ByVal e As notifyRaceOfficialCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyRunnerChangeCompletedEventHandler(ByVal sender As Object, ByVal e As notifyRunnerChangeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyRunnerStatusCompletedEventHandler(ByVal sender As Object, ByVal e As notifyRunnerStatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyScratchedRunnerCompletedEventHandler(ByVal sender As Object, ByVal e As notifyScratchedRunnerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyStartBettingCompletedEventHandler(ByVal sender As Object, ByVal e As notifyStartBettingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyStopBettingCompletedEventHandler(ByVal sender As Object, ByVal e As notifyStopBettingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub notifyWillPaysCompletedEventHandler(ByVal sender As Object, ByVal e As notifyWillPaysCompletedEventArgs)
    
    ''' <summary>
    ''' PlaceBet, PlaceBetX and XPlaceBetX name three separate delegate types, each with its own
    ''' argument type; an extra X at either end selects a different event, and a handler written for
    ''' one is not accepted where another is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub PlaceBetCompletedEventHandler(ByVal sender As Object, ByVal e As PlaceBetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub PlaceBetXCompletedEventHandler(ByVal sender As Object, ByVal e As PlaceBetXCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetResultsCompletedEventHandler(ByVal sender As Object, ByVal e As GetResultsCompletedEventArgs)
    
    ''' <summary>
    ''' A method wired through a Handles clause on a WithEvents variable must match this signature
    ''' just as with AddHandler, and assigning a new object to that variable detaches the handler
    ''' from the old object and attaches it to the new one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SETInedaCompletedEventHandler(ByVal sender As Object, ByVal e As SETInedaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SendMessageCompletedEventHandler(ByVal sender As Object, ByVal e As SendMessageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub setSoccerResultsCompletedEventHandler(ByVal sender As Object, ByVal e As setSoccerResultsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetBaseRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetBaseRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetExcSymbolCompletedEventHandler(ByVal sender As Object, ByVal e As SetExcSymbolCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetExtSymbolCompletedEventHandler(ByVal sender As Object, ByVal e As SetExtSymbolCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetGRPpasswordCompletedEventHandler(ByVal sender As Object, ByVal e As SetGRPpasswordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetIEPotsRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetIEPotsRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetLocalRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetLocalRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetORGpasswordCompletedEventHandler(ByVal sender As Object, ByVal e As SetORGpasswordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetOrgRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetOrgRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetPotsRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetPotsRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetSEPotsRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetSEPotsRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetSaleTaxFactorCompletedEventHandler(ByVal sender As Object, ByVal e As SetSaleTaxFactorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetTaxRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetTaxRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetTerminalFlagCompletedEventHandler(ByVal sender As Object, ByVal e As SetTerminalFlagCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetUKPotsRateCompletedEventHandler(ByVal sender As Object, ByVal e As SetUKPotsRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetWinTaxFactorCompletedEventHandler(ByVal sender As Object, ByVal e As SetWinTaxFactorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetupGWSCompletedEventHandler(ByVal sender As Object, ByVal e As SetupGWSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SetSyncFileCompletedEventHandler(ByVal sender As Object, ByVal e As SetSyncFileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub SyncFileCompletedEventHandler(ByVal sender As Object, ByVal e As SyncFileCompletedEventArgs)
    
    ''' <summary>
    ''' The Option Strict Off setting at the top applies to this file only; it permits late binding
    ''' and implicit narrowing conversions in code placed here, while handlers in other files follow
    ''' their own setting when they are checked against these signatures.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub TerminalUpdateVersionCompletedEventHandler(ByVal sender As Object, ByVal e As TerminalUpdateVersionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub UpdatePinMapCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePinMapCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub UpdateTransactionCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTransactionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub UpdateVenueCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateVenueCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub XPlaceBetXCompletedEventHandler(ByVal sender As Object, ByVal e As XPlaceBetXCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetScratchesCompletedEventHandler(ByVal sender As Object, ByVal e As GetScratchesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub ResetProgramCompletedEventHandler(ByVal sender As Object, ByVal e As ResetProgramCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub updateRaceTimesCompletedEventHandler(ByVal sender As Object, ByVal e As updateRaceTimesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub ResetCommunityCompletedEventHandler(ByVal sender As Object, ByVal e As ResetCommunityCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetSewFeeReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetSewFeeReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetSoccerResultsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSoccerResultsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTaxesCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTerminalLidCompletedEventHandler(ByVal sender As Object, ByVal e As GetTerminalLidCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTerminalRecordCompletedEventHandler(ByVal sender As Object, ByVal e As GetTerminalRecordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTerminalShopCompletedEventHandler(ByVal sender As Object, ByVal e As GetTerminalShopCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTerminalsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTerminalsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub NewTerminalCompletedEventHandler(ByVal sender As Object, ByVal e As NewTerminalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTickerCompletedEventHandler(ByVal sender As Object, ByVal e As GetTickerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetToteCompletedEventHandler(ByVal sender As Object, ByVal e As GetToteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetVideoListCompletedEventHandler(ByVal sender As Object, ByVal e As GetVideoListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetVenueStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetVenueStatusCompletedEventArgs)
    
    ''' <summary>
    ''' The Namespace block is relative to the project's root namespace, so from outside the project
    ''' these types are reached as that root name followed by .MeldeVik rather than by MeldeVik
    ''' alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetVenueSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetVenueSummaryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetVoucherReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetVoucherReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTrackCompletedEventHandler(ByVal sender As Object, ByVal e As GetTrackCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTracksCompletedEventHandler(ByVal sender As Object, ByVal e As GetTracksCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransactionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTransactionsAuditCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransactionsAuditCompletedEventArgs)
    
    ''' <summary>
    ''' Every delegate in the file follows one naming rule: operation name plus
    ''' CompletedEventHandler, with the argument type named operation plus CompletedEventArgs except
    ''' for the two plain ones; keeping that rule for any new operation keeps handler names
    ''' predictable for callers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>
    Public Delegate Sub GetTransferlogCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferlogCompletedEventArgs)
End Namespace
