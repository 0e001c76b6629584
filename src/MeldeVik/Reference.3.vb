' Declares the XML-serializable data classes for replies from a SOAP web service, and the
' event-argument classes that carry each asynchronous call's outcome. The data classes compute
' nothing: each private field sits behind a public read/write property with no checks, and
' XmlSerializer fills them by matching XML element names to property names. Header classes hold
' arrays of row classes: Taxes holds taxInfo, cashTransfer holds transferinfo, VenueSummary holds
' VenueSummaryinfo, DateSummary holds DateSummaryinfo, VenueStatus holds venuestatusinfo and
' Transactions holds transactioninfo. Each *CompletedEventArgs class is built inside this assembly
' from the raw results array plus any error or cancellation, and its Result property rethrows that
' failure before casting the first array element to its declared type. Option Compare Text makes
' string comparisons written in this file case-insensitive, and Option Strict Off lets the file
' narrow and late-bind without explicit casts.
Option Compare Text
Option Strict Off
Option Explicit On


Namespace MeldeVik
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Taxes
        
        ''' <summary>
        ''' Taxes pairs two scalar values with an array of taxInfo rows. All three fields start at
        ''' their type defaults (Nothing, 0 and Nothing) and keep them when the matching XML element
        ''' is missing from a response.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' ntx is an Integer value type, so it reads 0 both when the response sends 0 and when it
        ''' leaves the element out; this object can't tell those two cases apart. Nothing here sets
        ''' ntx from tax or checks it against tax.Length.
        ''' </summary>
        Private ntxField As Integer
        
        ''' <summary>
        ''' Holds whatever array reference was last assigned. It is Nothing until it is set or
        ''' deserialized, so callers must check it before indexing or reading Length.
        ''' </summary>
        Private taxField() As taxInfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                ' The property name exm is also the XML element name that XmlSerializer matches by
                ' default, so renaming this property stops it from binding to the response
                ' element. The same applies to every property name in these data classes.
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ntx() As Integer
            Get
                ' Returns the stored number unchanged; no range check is made in either direction.
                Return Me.ntxField
            End Get
            Set
                Me.ntxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tax() As taxInfo()
            Get
                ' Returns the stored array itself, not a copy. Assigning to an element through
                ' this getter changes what this Taxes object holds for every other holder of the
                ' same object.
                Return Me.taxField
            End Get
            Set
                ' Stores the caller's array reference. Any later change the caller makes to that
                ' array also shows through tax.
                Me.taxField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class transferinfo
        
        ''' <summary>
        ''' transferinfo is one row of cashTransfer.trx. Unlike dat on DateSummaryinfo and
        ''' transactioninfo, this dat is a Date, so XmlSerializer parses the element text as
        ''' xs:dateTime and throws during deserialization if the text is not in that form. When the
        ''' element is absent, dat stays Date.MinValue (1/1/0001 00:00:00).
        ''' </summary>
        Private datField As Date
        
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        ''' <summary>
        ''' lid is a Long here and in the other classes that carry it, so values above Integer's
        ''' 2,147,483,647 still fit. Copying it into an Integer in a file with Option Strict Off
        ''' compiles, but throws OverflowException at run time for such values under VB's default
        ''' overflow checking.
        ''' </summary>
        Private lidField As Long
        
        Private vacField As String
        
        Private macField As String
        
        ''' <summary>
        ''' amt is a binary Double, so sums of these values can carry small decimal errors: 0.1 +
        ''' 0.2 evaluates to 0.30000000000000004, not 0.3.
        ''' </summary>
        Private amtField As Double
        
        '''<remarks/>
        Public Property dat() As Date
            Get
                Return Me.datField
            End Get
            Set
                ' Any Date is accepted, including the MinValue default. A date that was never sent
                ' therefore looks the same as one set explicitly to that value.
                Me.datField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lid() As Long
            Get
                ' Returns the full 64-bit value; no narrowing happens inside this class.
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vac() As String
            Get
                Return Me.vacField
            End Get
            Set
                Me.vacField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property mac() As String
            Get
                Return Me.macField
            End Get
            Set
                Me.macField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                ' Returns the Double exactly as stored; nothing is rounded or formatted here.
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class cashTransfer
        
        ''' <summary>
        ''' cashTransfer repeats org, grp, ven and lid, which also appear on every transferinfo in
        ''' trx. Nothing here keeps the header values in step with the row values, so each copy
        ''' holds whatever its own XML element carried.
        ''' </summary>
        Private exmField As String
        
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        Private lidField As Long
        
        ''' <summary>
        ''' ntx is an independent Integer. The code neither derives it from trx nor checks it
        ''' against trx.Length, so the number of rows actually present is trx.Length.
        ''' </summary>
        Private ntxField As Integer
        
        ''' <summary>
        ''' Array of transferinfo rows. XmlSerializer builds it from the response, and the getter
        ''' below hands out this same array.
        ''' </summary>
        Private trxField() As transferinfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ntx() As Integer
            Get
                Return Me.ntxField
            End Get
            Set
                Me.ntxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trx() As transferinfo()
            Get
                ' Gives out the live array. A consumer that sorts or overwrites trx in place
                ' alters this cashTransfer for everyone else holding it.
                Return Me.trxField
            End Get
            Set
                ' Replaces the whole array reference. The previous array is not cleared, so other
                ' code still holding it keeps its rows.
                Me.trxField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class VenueSummaryinfo
        
        ''' <summary>
        ''' VenueSummaryinfo is one row of VenueSummary.trx: the ven string, one Integer cnt and
        ''' four Doubles. None of the values is computed here, so avg is whatever was received and
        ''' is not derived from amt and cnt.
        ''' </summary>
        Private venField As String
        
        ''' <summary>
        ''' cnt is an Integer. If a consumer divides a Double by it, a count of 0 gives Infinity
        ''' (5.0 / 0) or NaN (0.0 / 0) rather than an exception, because floating-point division by
        ''' zero doesn't throw in .NET.
        ''' </summary>
        Private cntField As Integer
        
        Private amtField As Double
        
        ''' <summary>
        ''' pay and rfd are plain Doubles stored as received; the code defines no sign convention or
        ''' relation between them and amt.
        ''' </summary>
        Private payField As Double
        
        Private rfdField As Double
        
        Private avgField As Double
        
        '''<remarks/>
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                ' avg is stored as given. Assigning it doesn't touch amt or cnt, and changing
                ' those doesn't refresh avg.
                Me.avgField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class VenueSummary
        
        ''' <summary>
        ''' VenueSummary uses the same names as its VenueSummaryinfo rows (cnt, amt, pay, rfd and
        ''' avg) and adds exm and nvn. XmlSerializer binds the header elements and the row elements
        ''' separately, and the header totals are stored as received rather than recomputed from
        ''' trx.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' nvn is kept apart from trx and is never made equal to trx.Length here. A loop bounded by
        ''' nvn instead of trx.Length runs past the array end whenever the two disagree.
        ''' </summary>
        Private nvnField As Integer
        
        Private cntField As Integer
        
        Private amtField As Double
        
        Private payField As Double
        
        Private rfdField As Double
        
        Private avgField As Double
        
        ''' <summary>
        ''' trx here holds VenueSummaryinfo, while trx in cashTransfer, DateSummary and Transactions
        ''' holds other row types. The same property name does not mean the same shape.
        ''' </summary>
        Private trxField() As VenueSummaryinfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nvn() As Integer
            Get
                ' Returns 0 when the element was absent, even if trx holds rows.
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trx() As VenueSummaryinfo()
            Get
                ' Returns the live array reference, or Nothing if no rows were deserialized or
                ' assigned.
                Return Me.trxField
            End Get
            Set
                ' Accepts Nothing or an empty array without complaint; code reading trx must allow
                ' for both.
                Me.trxField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class DateSummaryinfo
        
        ''' <summary>
        ''' DateSummaryinfo mirrors VenueSummaryinfo with dat in place of ven. dat is a String, so
        ''' the text arrives without date parsing, and comparing two dat values orders them by
        ''' characters, which matches calendar order only if the text format happens to make it so.
        ''' </summary>
        Private datField As String
        
        ''' <summary>
        ''' Same Integer count as in VenueSummaryinfo, with the same divide-by-zero concern for any
        ''' average a consumer computes from it.
        ''' </summary>
        Private cntField As Integer
        
        Private amtField As Double
        
        Private payField As Double
        
        Private rfdField As Double
        
        Private avgField As Double
        
        '''<remarks/>
        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                ' Stored without validation, so an empty or malformed date string is kept as is
                ' instead of raising an error during deserialization.
                Me.datField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property avg() As Double
            Get
                ' Returns the received average untouched; nothing here checks it against amt
                ' divided by cnt.
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class DateSummary
        
        ''' <summary>
        ''' DateSummary has the same field layout as VenueSummary except that trx holds
        ''' DateSummaryinfo rows. Nothing in these declarations gives the two a common base type, so
        ''' a method written for one can't take the other as declared here.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' An Integer that stays 0 when the element is absent, whatever trx contains.
        ''' </summary>
        Private nvnField As Integer
        
        Private cntField As Integer
        
        Private amtField As Double
        
        Private payField As Double
        
        Private rfdField As Double
        
        Private avgField As Double
        
        ''' <summary>
        ''' Nothing until it is set. A response with no wrapping element for the rows leaves it
        ''' Nothing, while an empty wrapper gives an empty array, so Length needs a null check
        ''' first.
        ''' </summary>
        Private trxField() As DateSummaryinfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nvn() As Integer
            Get
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trx() As DateSummaryinfo()
            Get
                ' Gives out the stored array, not a copy; changes through it are visible to every
                ' holder of this DateSummary.
                Return Me.trxField
            End Get
            Set
                ' Takes the array as given; no check ties its length to nvn or to the cnt totals.
                Me.trxField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class venuestatusinfo
        
        ''' <summary>
        ''' venuestatusinfo is one row of VenueStatus.ven, with two Longs (lid, cid), one String
        ''' (ven), five Doubles (bal, tot, act, res, sld) and four Integers (cnt, cna, cnr, cns).
        ''' The class computes nothing, so no relation among these values is enforced here.
        ''' </summary>
        Private lidField As Long
        
        Private venField As String
        
        ''' <summary>
        ''' bal is a Double here but a String on transactioninfo, so moving a value between the two
        ''' needs a conversion. In a file with Option Strict Off, an implicit String-to-Double
        ''' assignment compiles and throws InvalidCastException at run time when the text isn't
        ''' numeric.
        ''' </summary>
        Private balField As Double
        
        ''' <summary>
        ''' cid is a Long like lid. Both default to 0 when absent, so 0 can't be told apart from a
        ''' missing value.
        ''' </summary>
        Private cidField As Long
        
        Private totField As Double
        
        Private cntField As Integer
        
        Private actField As Double
        
        Private cnaField As Integer
        
        Private resField As Double
        
        Private cnrField As Integer
        
        Private sldField As Double
        
        Private cnsField As Integer
        
        '''<remarks/>
        Public Property lid() As Long
            Get
                ' Returns the stored Long; 0 means either sent as 0 or not sent at all.
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cid() As Long
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tot() As Double
            Get
                ' tot is stored independently of bal, act, res and sld; the code does not add them
                ' up or compare them.
                Return Me.totField
            End Get
            Set
                Me.totField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property act() As Double
            Get
                Return Me.actField
            End Get
            Set
                Me.actField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cna() As Integer
            Get
                Return Me.cnaField
            End Get
            Set
                Me.cnaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property res() As Double
            Get
                Return Me.resField
            End Get
            Set
                Me.resField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnr() As Integer
            Get
                Return Me.cnrField
            End Get
            Set
                Me.cnrField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sld() As Double
            Get
                Return Me.sldField
            End Get
            Set
                Me.sldField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cns() As Integer
            Get
                Return Me.cnsField
            End Get
            Set
                ' Stores any Integer, negative values included; no range is checked.
                Me.cnsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class VenueStatus
        
        ''' <summary>
        ''' VenueStatus is the header in which ven is an array of venuestatusinfo rather than a
        ''' String. The XML element ven therefore holds nested rows in this type and plain text in
        ''' the other classes.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' cmy is a plain String with no validation; it is Nothing until set or received.
        ''' </summary>
        Private cmyField As String
        
        Private orgField As String
        
        Private grpField As String
        
        ''' <summary>
        ''' Another independent Integer. Only the length of the ven array tells how many
        ''' venuestatusinfo rows are actually held.
        ''' </summary>
        Private nvnField As Integer
        
        Private venField() As venuestatusinfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cmy() As String
            Get
                Return Me.cmyField
            End Get
            Set
                Me.cmyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nvn() As Integer
            Get
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ven() As venuestatusinfo()
            Get
                ' Returns the live array, or Nothing until it is filled; indexing it without a
                ' check throws NullReferenceException on an empty reply.
                Return Me.venField
            End Get
            Set
                ' Assigning Nothing here discards the rows for this object, though other holders
                ' of the old array keep them.
                Me.venField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Transactions
        
        ''' <summary>
        ''' Transactions is the header for the transactioninfo rows in trx and also carries exm,
        ''' cmy, org, grp, ven, lid and cid, which every transactioninfo repeats. XmlSerializer
        ''' fills the two levels separately, so they agree only when the response makes them agree.
        ''' </summary>
        Private exmField As String
        
        Private cmyField As String
        
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        Private lidField As Long
        
        ''' <summary>
        ''' cid is a Long defaulting to 0, so an absent element and a zero value look the same.
        ''' </summary>
        Private cidField As Long
        
        ''' <summary>
        ''' ntx is not derived from trx here; the count of rows held is trx.Length.
        ''' </summary>
        Private ntxField As Integer
        
        ''' <summary>
        ''' Array of transactioninfo rows, Nothing until it is deserialized or assigned.
        ''' </summary>
        Private trxField() As transactioninfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cmy() As String
            Get
                Return Me.cmyField
            End Get
            Set
                Me.cmyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cid() As Long
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ntx() As Integer
            Get
                Return Me.ntxField
            End Get
            Set
                Me.ntxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trx() As transactioninfo()
            Get
                ' Returns the same array on every read, so sorting or editing it changes what
                ' every later reader sees.
                Return Me.trxField
            End Get
            Set
                ' Stores the given reference without copying or validating the rows.
                Me.trxField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class transactioninfo
        
        ''' <summary>
        ''' transactioninfo is the widest row type here, with 35 fields, 20 of them Strings. Values
        ''' such as dat and bal, which other classes type as a Date or a Double, arrive here as
        ''' unparsed text, so deserialization never fails on their format and a malformed value is
        ''' simply kept.
        ''' </summary>
        Private exmField As String
        
        Private cmyField As String
        
        Private orgField As String
        
        Private grpField As String
        
        ''' <summary>
        ''' lid is a Long, as on the Transactions header; the two are filled independently.
        ''' </summary>
        Private lidField As Long
        
        Private venField As String
        
        Private tidField As String
        
        Private trkField As String
        
        Private serField As String
        
        ''' <summary>
        ''' dat is a String here but a Date on transferinfo, so the same element name yields raw
        ''' text in this class and a parsed value there.
        ''' </summary>
        Private datField As String
        
        Private btmField As String
        
        Private sigField As String
        
        Private racField As Integer
        
        ''' <summary>
        ''' exr is the only Single in this file and keeps about seven significant digits: 1.23456789
        ''' is stored as about 1.2345679. Widening it to Double later exposes that rounding rather
        ''' than restoring the lost digits.
        ''' </summary>
        Private exrField As Single
        
        ''' <summary>
        ''' dol is a Double, so it keeps about fifteen to sixteen significant digits, twice the
        ''' precision of exr.
        ''' </summary>
        Private dolField As Double
        
        ''' <summary>
        ''' won is an Integer, stored without range checks; it defaults to 0 when absent.
        ''' </summary>
        Private wonField As Integer
        
        Private tpsField As String
        
        Private boxField As String
        
        Private txtField As String
        
        ''' <summary>
        ''' amt, pay and rfd are Doubles stored as received; nothing in this class sums them or
        ''' checks them against one another.
        ''' </summary>
        Private amtField As Double
        
        Private payField As Double
        
        Private rfdField As Double
        
        Private cdtField As String
        
        Private ctmField As String
        
        Private stsField As String
        
        ''' <summary>
        ''' flg is an Integer whose values this code gives no meaning to; it is stored and returned
        ''' as is.
        ''' </summary>
        Private flgField As Integer
        
        Private sptField As String
        
        ''' <summary>
        ''' ldx is a separate Long from lid; the code never compares or links the two.
        ''' </summary>
        Private ldxField As Long
        
        Private vnsField As String
        
        ''' <summary>
        ''' cid is a Long defaulting to 0, duplicated on the Transactions header.
        ''' </summary>
        Private cidField As Long
        
        Private cntField As Integer
        
        ''' <summary>
        ''' bal is stored as a String with no numeric check, so converting it later fails on empty
        ''' or non-numeric text.
        ''' </summary>
        Private balField As String
        
        Private w2gField As Integer
        
        ''' <summary>
        ''' stx and wtx are independent Doubles; no arithmetic ties them to amt or to each other
        ''' here.
        ''' </summary>
        Private stxField As Double
        
        Private wtxField As Double
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cmy() As String
            Get
                Return Me.cmyField
            End Get
            Set
                Me.cmyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ser() As String
            Get
                Return Me.serField
            End Get
            Set
                Me.serField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dat() As String
            Get
                ' Returns the raw text exactly as received, unlike transferinfo.dat, which is
                ' already a Date.
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property btm() As String
            Get
                Return Me.btmField
            End Get
            Set
                Me.btmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sig() As String
            Get
                Return Me.sigField
            End Get
            Set
                Me.sigField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exr() As Single
            Get
                ' Returns the Single as stored; assigning it to a Double widens it implicitly and
                ' exactly.
                Return Me.exrField
            End Get
            Set
                ' Assigning a Double to exr narrows it to Single. This compiles in a file with
                ' Option Strict Off and silently drops precision beyond about seven digits.
                Me.exrField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dol() As Double
            Get
                Return Me.dolField
            End Get
            Set
                Me.dolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property won() As Integer
            Get
                Return Me.wonField
            End Get
            Set
                Me.wonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tps() As String
            Get
                Return Me.tpsField
            End Get
            Set
                Me.tpsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property box() As String
            Get
                Return Me.boxField
            End Get
            Set
                Me.boxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property txt() As String
            Get
                Return Me.txtField
            End Get
            Set
                Me.txtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cdt() As String
            Get
                Return Me.cdtField
            End Get
            Set
                Me.cdtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ctm() As String
            Get
                Return Me.ctmField
            End Get
            Set
                Me.ctmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sts() As String
            Get
                Return Me.stsField
            End Get
            Set
                Me.stsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ldx() As Long
            Get
                Return Me.ldxField
            End Get
            Set
                Me.ldxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vns() As String
            Get
                Return Me.vnsField
            End Get
            Set
                Me.vnsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cid() As Long
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bal() As String
            Get
                ' Returns the balance text unchanged; no number formatting or parsing happens on
                ' the way out.
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property w2g() As Integer
            Get
                Return Me.w2gField
            End Get
            Set
                Me.w2gField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property stx() As Double
            Get
                Return Me.stxField
            End Get
            Set
                Me.stxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wtx() As Double
            Get
                ' Last property of the row; like the others it has no side effects, so the order
                ' in which properties are set does not matter.
                Return Me.wtxField
            End Get
            Set
                Me.wtxField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRaceResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the service call's return values as an untyped array. Result reads only element 0,
        ''' so any further elements are kept but never exposed by this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly, which passes in the results array,
        ''' any exception, the cancelled flag and the caller's userState from the completed
        ''' asynchronous call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores exception, cancelled and userState and exposes them as Error,
            ' Cancelled and UserState, which RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference as is, without copying it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As RaceResult
            Get
                ' Runs before any cast. If Error is set it throws TargetInvocationException with
                ' Error as the inner exception; otherwise, if Cancelled is True, it throws
                ' InvalidOperationException. After a failure, results is never read.
                Me.RaiseExceptionIfNecessary
                ' CType on element 0: a Nothing element comes back as Nothing, an object of
                ' another type throws InvalidCastException, and an empty results array throws
                ' IndexOutOfRangeException. The check and the cast both run again on every read;
                ' nothing is cached.
                Return CType(Me.results(0),RaceResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateTransactionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same storage pattern as GetRaceResultCompletedEventArgs; here Result casts element 0 to
        ''' String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Creation again goes through Friend, so handlers outside this assembly can only read
        ''' these args, never build them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result in a handler without first checking Error or Cancelled turns a
                ' failed or cancelled call into an exception thrown inside that handler.
                Me.RaiseExceptionIfNecessary
                ' Nothing and an empty string are distinct results and this cast passes either
                ' through unchanged, so a caller that treats them alike has to test for both.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class resolveW2gTransactionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the raw results of the call, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, so Result reflects element 0 as it stands when
            ' Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String goes through VB's runtime conversion, so a boxed
                ' number such as 5 comes back as "5" instead of throwing, unlike the casts to
                ' class types elsewhere in this file.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class findW2gTransactionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results whose element 0 is cast to Transactions on each read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the reference; the Transactions object inside is not copied, so every read of
            ' Result returns the same instance.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Transactions
            Get
                ' Transactions is also the Result of GetEditTransactions, oblanixTransactions,
                ' GetTransactions and GetCIDTransactions. One handler body can serve all of these
                ' once Error and Cancelled have been checked.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Transactions)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetEditTransactionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as findW2gTransactionsCompletedEventArgs; only the class name that handlers
        ''' receive differs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Transactions
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast succeeds only if element 0 really is a Transactions object or Nothing;
                ' any other object throws InvalidCastException.
                Return CType(Me.results(0),Transactions)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetVenueStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the call's results; element 0 is expected to hold a VenueStatus.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VenueStatus
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the same VenueStatus object on every read, so changes a handler makes to
                ' it, or to its ven array, are seen by later reads of Result.
                Return CType(Me.results(0),VenueStatus)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetDateSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as a DateSummary.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DateSummary
            Get
                Me.RaiseExceptionIfNecessary
                ' After the error and cancellation checks pass, a Nothing element still comes back
                ' as Nothing, so handlers must check the object before reading trx or the totals.
                Return CType(Me.results(0),DateSummary)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetVenueSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as a VenueSummary.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VenueSummary
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the deserialized VenueSummary directly, with its header totals and trx
                ' rows exactly as received.
                Return CType(Me.results(0),VenueSummary)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetTransferlogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The event is named for a transfer log, but Result is typed as cashTransfer, whose rows
        ''' are transferinfo.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cashTransfer
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to cashTransfer; its trx array may be Nothing when the reply
                ' held no rows.
                Return CType(Me.results(0),cashTransfer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetTaxesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as Taxes.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Taxes
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the Taxes object whose tax array and ntx value are as deserialized, with
                ' no check between them.
                Return CType(Me.results(0),Taxes)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class oblanixQueueStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Unlike most of the other completion classes, this one's result is a general DataSet, not
        ''' one of the typed classes declared above.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' The DataSet is cast, not copied, so its tables and rows are the very objects
                ' stored in results(0), and edits to them persist across reads of Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class oblanixTransactionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as Transactions.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Transactions
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the shared Transactions instance; handler code that edits its rows
                ' changes the object every later reader of Result receives.
                Return CType(Me.results(0),Transactions)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetTransactionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as Transactions.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Transactions
            Get
                Me.RaiseExceptionIfNecessary
                ' Same cast and checks as the other Transactions results; a reply with no rows can
                ' still give a non-Nothing Transactions whose trx is Nothing.
                Return CType(Me.results(0),Transactions)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetTransactionsAuditCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as TransactionsAudit.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TransactionsAudit
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast to TransactionsAudit throws InvalidCastException if element 0 holds any
                ' other type.
                Return CType(Me.results(0),TransactionsAudit)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCIDTransactionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as Transactions.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Transactions
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Transactions, so rows come back as the same transactioninfo shape as the
                ' other transaction queries.
                Return CType(Me.results(0),Transactions)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetVoucherReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as Vouchers.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Vouchers
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to Vouchers after the error and cancellation checks, on every
                ' read of Result.
                Return CType(Me.results(0),Vouchers)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCashFlowCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results; element 0 is read as CashFlow.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CashFlow
            Get
                Me.RaiseExceptionIfNecessary
                ' As in the other completion classes, a failed or cancelled call makes this throw
                ' instead of returning Nothing, so Nothing here means the call succeeded and
                ' returned no object.
                Return CType(Me.results(0),CashFlow)
            End Get
        End Property
    End Class
End Namespace
