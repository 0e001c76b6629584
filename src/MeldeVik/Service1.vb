Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MeldeVik
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first and prepares the protocol object from the SOAP
            ' attributes on this class, so the endpoint assignment that follows changes only the
            ' address and not the binding.
            MyBase.New
            ' Every call on this instance posts to whatever Url holds at that moment, so a caller
            ' can point the proxy elsewhere by assigning Url after construction. The SOAPAction
            ' strings and namespaces on the methods stay the same whatever address is used.
            Me.Url = "http://www.wagerhost.example/ws.asmx"
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/ClearJobRecord", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClearJobRecord(ByVal lid As Long, ByVal job As String) As String
            ' Invoke finds this method's SOAP description by the string name, so the string must
            ' match the function name exactly. Values are matched to parameters by position, and
            ' in the wrapped style each one is written as a child element named after its
            ' parameter, so renaming `lid` or `job` changes the request XML. The call blocks until
            ' the reply arrives, and a SOAP fault is thrown as a SoapException instead of being
            ' returned.
            Dim results() As Object = Me.Invoke("ClearJobRecord", New Object() {lid, job})
            ' Invoke returns the reply's out values with the function result at index 0. When the
            ' result element is absent, that slot holds Nothing, and CType passes it through
            ' unchanged for a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetBalance", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalance(ByVal lid As Long) As balance
            ' As a Long, `lid` goes out as an xs:long element, so values beyond the Int32 range
            ' reach the service intact.
            Dim results() As Object = Me.Invoke("GetBalance", New Object() {lid})
            ' XmlSerializer builds the balance object from the reply body and skips elements the
            ' class does not declare, so extra elements sent by the service do not break this
            ' call.
            Return CType(results(0),balance)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetBetStatus", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBetStatus(ByVal lid As Long, ByVal ven As String, ByVal dat As String, ByVal ser As String, ByVal cancel As Boolean) As transactioninfo
            ' Five values are sent in this exact order. The Boolean is written as the text true or
            ' false, and the three strings pass through with no trimming or checking on this side.
            Dim results() As Object = Me.Invoke("GetBetStatus", New Object() {lid, ven, dat, ser, cancel})
            ' A reply body that cannot be read as transactioninfo makes Invoke throw rather than
            ' return a partly filled object.
            Return CType(results(0),transactioninfo)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetCIDTransactions", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCIDTransactions(ByVal cid As String, ByVal sdt As String, ByVal edt As String) As Transactions
            ' Here `cid` is a String and is sent as xs:string, while findW2gTransactions and
            ' cancelVoucher send a Long `cid`. `sdt` and `edt` are plain strings whose format
            ' nothing in this class parses or validates.
            Dim results() As Object = Me.Invoke("GetCIDTransactions", New Object() {cid, sdt, edt})
            ' Transactions is the return type of five calls here: GetCIDTransactions,
            ' GetCashReport, GetTransactions, findW2gTransactions and oblanixTransactions.
            ' Changing its declared members alters how all five replies are read.
            Return CType(results(0),Transactions)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetCashFlow", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCashFlow(ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal sdt As String, ByVal edt As String) As CashFlow
            ' The order here is org, grp, lid, sdt, edt. GetTransactions and oblanixTransactions
            ' take the same five values with `lid` first, so an argument list copied between them
            ' must be reordered; Option Strict makes the compiler reject the mismatched String and
            ' Long slots.
            Dim results() As Object = Me.Invoke("GetCashFlow", New Object() {org, grp, lid, sdt, edt})
            ' Every CashFlow member is a Double, so a value missing from the reply reads as 0
            ' rather than Nothing, and the caller cannot tell an absent element from a real zero.
            Return CType(results(0),CashFlow)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetCashReport", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCashReport(ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal sdt As String, ByVal edt As String) As Transactions
            ' This call takes the same five arguments in the same order as GetCashFlow and
            ' GetVoucherReport, but the reply is read as Transactions.
            Dim results() As Object = Me.Invoke("GetCashReport", New Object() {org, grp, lid, sdt, edt})
            Return CType(results(0),Transactions)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetPools", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPools() As Pools
            ' With no parameters the array is empty, and the request body holds only the empty
            ' GetPools wrapper element.
            Dim results() As Object = Me.Invoke("GetPools", New Object() {})
            Return CType(results(0),Pools)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetRaceResult", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRaceResult(ByVal tid As String, ByVal dat As String, ByVal rac As Integer) As RaceResult
            ' `rac` is an Integer sent as xs:int between the two strings. The RaceResult that
            ' comes back keeps its entries in the `res` array of raceresultinfo.
            Dim results() As Object = Me.Invoke("GetRaceResult", New Object() {tid, dat, rac})
            ' A non-null RaceResult can still have `res` left as Nothing when the reply carries no
            ' `res` element, so callers need to check both levels.
            Return CType(results(0),RaceResult)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetRaces", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRaces(ByVal tid As String) As Races
            ' GetRaces and GetScratches both return Races, so both replies are read through the
            ' same class, and any member change there affects both.
            Dim results() As Object = Me.Invoke("GetRaces", New Object() {tid})
            Return CType(results(0),Races)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetScratches", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetScratches(ByVal tid As String, ByVal dat As String, ByVal crc As Integer, ByVal nrs As Integer) As Races
            ' `crc` and `nrs` are Integers sent after the two strings. Because Invoke maps values
            ' by index, the array order must keep following the signature.
            Dim results() As Object = Me.Invoke("GetScratches", New Object() {tid, dat, crc, nrs})
            Return CType(results(0),Races)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetSoccerResults", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSoccerResults(ByVal tid As String) As SoccerResults
            ' Only `tid` is sent, and the whole reply body is read into SoccerResults.
            Dim results() As Object = Me.Invoke("GetSoccerResults", New Object() {tid})
            Return CType(results(0),SoccerResults)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetTerminalRecord", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTerminalRecord(ByVal lid As Long) As Terminal
            ' This takes the same single Long `lid` argument as GetBalance and GetTracks; only the
            ' SOAPAction and the reply type differ.
            Dim results() As Object = Me.Invoke("GetTerminalRecord", New Object() {lid})
            Return CType(results(0),Terminal)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetTerminalShop", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTerminalShop(ByVal loc As String) As TerminalShop
            ' `loc` is a String, unlike the Long `lid` taken by GetTerminalRecord and
            ' SetTerminalFlag.
            Dim results() As Object = Me.Invoke("GetTerminalShop", New Object() {loc})
            Return CType(results(0),TerminalShop)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetTracks", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTracks(ByVal lid As Long) As Tracks
            Dim results() As Object = Me.Invoke("GetTracks", New Object() {lid})
            Return CType(results(0),Tracks)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetTransactions", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransactions(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String) As Transactions
            ' Here `lid` comes first, before org, grp and the two date strings.
            Dim results() As Object = Me.Invoke("GetTransactions", New Object() {lid, org, grp, sdt, edt})
            Return CType(results(0),Transactions)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetVideoList", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVideoList() As VideoList
            ' No arguments are sent. The VideoList that comes back lists its entries in `vid`,
            ' each a videoinfo carrying only a `url` string.
            Dim results() As Object = Me.Invoke("GetVideoList", New Object() {})
            Return CType(results(0),VideoList)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetVoucherReport", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVoucherReport(ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal sdt As String, ByVal edt As String) As Vouchers
            ' The Vouchers reply wraps a count `nov` and an array `vcr` of the same Voucher type
            ' that RequestVoucher and cashOut return singly.
            Dim results() As Object = Me.Invoke("GetVoucherReport", New Object() {org, grp, lid, sdt, edt})
            Return CType(results(0),Vouchers)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/PlaceBetX", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PlaceBetX(ByVal lid As Long, ByVal bet As BetReply, ByVal exr As Double) As BetReply
            ' `bet` is written into the request as a BetReply element, and the BetReply returned
            ' is read fresh from the reply XML. It is therefore a different object from `bet`, and
            ' any changes made by the service appear only in the return value. `exr` is sent as
            ' xs:double.
            Dim results() As Object = Me.Invoke("PlaceBetX", New Object() {lid, bet, exr})
            Return CType(results(0),BetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/RequestVoucher", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RequestVoucher(ByVal lid As Long, ByVal amt As Double) As Voucher
            ' `amt` travels as xs:double in culture-invariant text, so 12.5 is written as 12.5 on
            ' any machine. It keeps binary floating-point precision rather than a fixed number of
            ' decimals.
            Dim results() As Object = Me.Invoke("RequestVoucher", New Object() {lid, amt})
            Return CType(results(0),Voucher)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/SetTerminalFlag", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetTerminalFlag(ByVal lid As Long, ByVal flg As Integer) As String
            ' `flg` is an Integer sent as xs:int. The String reply is returned uninterpreted, so
            ' any status it carries is left to the caller to read.
            Dim results() As Object = Me.Invoke("SetTerminalFlag", New Object() {lid, flg})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/SyncFile", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SyncFile(ByVal cmy As String, ByVal lid As Long, ByVal fil As String, ByVal txt As String) As String
            ' `txt` is sent inline as element text. The serializer escapes markup characters such
            ' as < and &, so callers pass raw text rather than pre-escaped content.
            Dim results() As Object = Me.Invoke("SyncFile", New Object() {cmy, lid, fil, txt})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/TerminalUpdateVersion", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TerminalUpdateVersion(ByVal lid As String, ByVal ver As String) As String
            ' This is the one call here where `lid` is a String, so it is written as xs:string
            ' rather than xs:long.
            Dim results() As Object = Me.Invoke("TerminalUpdateVersion", New Object() {lid, ver})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/cancelVoucher", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cancelVoucher(ByVal cid As Long) As String
            ' The request wrapper element takes its name from this function, and Invoke finds the
            ' method by the string. The lowercase spelling therefore has to stay the same in the
            ' function name, the string and the SOAPAction.
            Dim results() As Object = Me.Invoke("cancelVoucher", New Object() {cid})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/cashOut", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cashOut(ByVal vid As Long, ByVal cid As Long, ByVal lid As Long, ByVal amt As Double) As Voucher
            ' Three Longs are followed by a Double. The reply is a single Voucher, the same type
            ' RequestVoucher returns.
            Dim results() As Object = Me.Invoke("cashOut", New Object() {vid, cid, lid, amt})
            Return CType(results(0),Voucher)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/findW2gTransactions", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findW2gTransactions(ByVal cid As Long) As Transactions
            ' Here `cid` is a Long written as xs:long, unlike the String `cid` of
            ' GetCIDTransactions.
            Dim results() As Object = Me.Invoke("findW2gTransactions", New Object() {cid})
            Return CType(results(0),Transactions)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/oblanixAccountBalance", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function oblanixAccountBalance(ByVal cid As Integer) As System.Data.DataSet
            ' `cid` is an Integer here and is sent as xs:int, so values above Int32.MaxValue
            ' cannot be passed, unlike the Long `cid` elsewhere. The DataSet is read together with
            ' the schema carried in the reply, so its tables and columns come from the service and
            ' not from any class in this code.
            Dim results() As Object = Me.Invoke("oblanixAccountBalance", New Object() {cid})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/oblanixCustomerCoupons", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function oblanixCustomerCoupons(ByVal cid As Integer) As System.Data.DataSet
            ' This has the same Integer `cid` and DataSet reply as oblanixAccountBalance; only the
            ' SOAPAction and the wrapper element name differ.
            Dim results() As Object = Me.Invoke("oblanixCustomerCoupons", New Object() {cid})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/oblanixTransactions", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function oblanixTransactions(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String) As Transactions
            ' This has the same argument order and reply type as GetTransactions, with only the
            ' operation name changed.
            Dim results() As Object = Me.Invoke("oblanixTransactions", New Object() {lid, org, grp, sdt, edt})
            Return CType(results(0),Transactions)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/resolveW2gTransaction", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function resolveW2gTransaction(ByVal vid As Long, ByVal cid As Long) As String
            ' `vid` and `cid` are the same two Longs that cashOut takes first, and the reply is a
            ' bare String.
            Dim results() As Object = Me.Invoke("resolveW2gTransaction", New Object() {vid, cid})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace

