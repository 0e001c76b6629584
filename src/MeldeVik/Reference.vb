Option Compare Text
Option Strict On
Option Explicit On


Namespace MeldeVik
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Pools
        
        ''' <summary>
        ''' Pools wraps one response: exm, nps and the pl array of poolsinfo. Like every class here
        ''' it is Partial, so added members go in a separate Partial Public Class Pools declaration
        ''' in this namespace, because this file is rewritten when the web reference is updated. The
        ''' other file follows its own Option Compare setting, not the Text setting of this one. The
        ''' XmlType namespace on each class must match the namespace the service uses for that
        ''' element, or the element no longer binds.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' nps is a separate Integer, and nothing here keeps it equal to pl.Length. The array's own
        ''' length is the only bound the shown code guarantees.
        ''' </summary>
        Private npsField As Integer
        
        ''' <summary>
        ''' pl stays Nothing when no pl elements arrive, so callers test for Nothing before
        ''' iterating.
        ''' </summary>
        Private plField() As poolsinfo
        
        ''' <summary>
        ''' Each property name is the XML element name the serializer reads and writes. Renaming
        ''' one, even only in letter case, stops that element from binding, because XML names are
        ''' case-sensitive. Option Compare Text only makes = comparisons on strings in this file
        ''' ignore case.
        ''' </summary>
        Public Property exm() As String
            Get
                ' Every class here is marked DebuggerStepThrough, so stepping into this accessor
                ' in the debugger steps over it.
                Return Me.exmField
            End Get
            Set
                ' The setter keeps any String as given, Nothing included, and nothing in this
                ' class trims or checks it. When a Pools is written out, a Nothing exm is left out
                ' of the XML entirely, while "" becomes an empty exm element, so the receiver sees
                ' the two as different things.
                Me.exmField = value
            End Set
        End Property
        
        Public Property nps() As Integer
            Get
                ' A new Pools returns 0 here until nps is set, which is the same value a response
                ' without nps gives, so a 0 does not show whether the count was ever filled.
                Return Me.npsField
            End Get
            Set
                Me.npsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' pl has no XmlElement attribute, so it is read and written as one pl wrapper element
        ''' whose children are the items. A wrapper that is present but empty gives a zero-length
        ''' array. On that array, For i = 0 To pl.Length - 1 runs no times, while on Nothing the
        ''' same loop throws NullReferenceException.
        ''' </summary>
        Public Property pl() As poolsinfo()
            Get
                Return Me.plField
            End Get
            Set
                ' The serializer binds only public properties it can both read and write. Dropping
                ' the Set block of this or any property here makes it skip that member when
                ' reading and when writing, and it raises no error.
                Me.plField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Voucher
        
        ''' <summary>
        ''' Voucher holds one voucher record. It shares org, grp, ven, cid, acc, pin, bal, lid and
        ''' flg with tm and venueinfo, under the same names and types, so those members copy across
        ''' without conversion.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' vid is a 64-bit Long read from xs:long. Narrowing it with CInt throws OverflowException
        ''' for values above 2,147,483,647, and Option Strict rejects an implicit narrowing at
        ''' compile time.
        ''' </summary>
        Private vidField As Long
        
        ''' <summary>
        ''' org, grp and ven are plain text, and nothing checks what they name. On reading, the
        ''' serializer turns entity references such as &amp;amp; back into characters, and on
        ''' writing it escapes them again, so values holding &amp; or &lt; come back unchanged.
        ''' </summary>
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        ''' <summary>
        ''' cid must arrive as a plain xs:long. Text with a group separator such as 1,000, a
        ''' fraction such as 12.0, or a value past the Long range makes the whole Voucher fail to
        ''' deserialize.
        ''' </summary>
        Private cidField As Long
        
        Private accField As String
        
        ''' <summary>
        ''' acc and pin are Strings, so leading zeros survive: "0042" reads back as "0042", where a
        ''' numeric member would keep only 42.
        ''' </summary>
        Private pinField As String
        
        ''' <summary>
        ''' sdt and edt are value types. An absent element leaves Date.MinValue rather than Nothing,
        ''' so a missing date cannot be told apart from that value.
        ''' </summary>
        Private sdtField As Date
        
        ''' <summary>
        ''' Nothing here keeps edt on or after sdt. A Voucher whose edt is earlier than its sdt is
        ''' stored as given, and a range test such as sdt &lt;= x AndAlso x &lt;= edt is then False
        ''' for every x.
        ''' </summary>
        Private edtField As Date
        
        ''' <summary>
        ''' amt, pay, esc and bal are binary Double values, in which 0.1 + 0.2 gives
        ''' 0.30000000000000004. A sum of them compared with = can differ from the decimal figure it
        ''' was meant to match. An absent element reads as 0, the same as a zero that was sent.
        ''' </summary>
        Private amtField As Double
        
        Private payField As Double
        
        Private escField As Double
        
        Private balField As Double
        
        ''' <summary>
        ''' lid and ldx are independent Long values. Nothing here ties one to the other, and each
        ''' reads 0 on a new Voucher.
        ''' </summary>
        Private lidField As Long
        
        Private ldxField As Long
        
        ''' <summary>
        ''' A flg element holding text that is not a valid Int32, such as 2147483648, makes
        ''' deserialization throw InvalidOperationException rather than truncating the value.
        ''' </summary>
        Private flgField As Integer
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        ''' <summary>
        ''' vid accepts any Long, including 0 and negatives, and a new Voucher starts at 0, so a 0
        ''' alone does not show that a vid element was received.
        ''' </summary>
        Public Property vid() As Long
            Get
                Return Me.vidField
            End Get
            Set
                Me.vidField = value
            End Set
        End Property
        
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Double holds whole numbers exactly only up to 9,007,199,254,740,992, so widening a
        ''' larger cid to Double drops digits. For example, CDbl(9007199254740993L) gives
        ''' 9007199254740992.
        ''' </summary>
        Public Property cid() As Long
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        Public Property acc() As String
            Get
                Return Me.accField
            End Get
            Set
                Me.accField = value
            End Set
        End Property
        
        Public Property pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' sdt text must parse as xs:dateTime. Text in any other form, such as a date written with
        ''' slashes, makes deserialization of the whole Voucher throw InvalidOperationException.
        ''' </summary>
        Public Property sdt() As Date
            Get
                Return Me.sdtField
            End Get
            Set
                Me.sdtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An edt that was never set holds Date.MinValue, which is earlier than every other Date,
        ''' so a test x &lt;= edt is False for every later x.
        ''' </summary>
        Public Property edt() As Date
            Get
                Return Me.edtField
            End Get
            Set
                Me.edtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double text is read and written with invariant-culture rules, so 12.50 parses on every
        ''' machine, while 12,50 makes deserialization throw. The XML forms INF, -INF and NaN are
        ''' accepted too. A NaN amt compares unequal to every value, itself included, so amt = amt
        ''' is False.
        ''' </summary>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here ties pay, esc and bal to amt. With amt 100 and pay 30, bal may arrive as
        ''' any value. A check such as amt = pay + esc + bal meets the binary rounding described on
        ''' amt, so a small tolerance works where = can fail.
        ''' </summary>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        Public Property esc() As Double
            Get
                Return Me.escField
            End Get
            Set
                Me.escField = value
            End Set
        End Property
        
        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property
        
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        Public Property ldx() As Long
            Get
                Return Me.ldxField
            End Get
            Set
                Me.ldxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' flg is a plain Integer rather than an Enum, so any Int32 is stored unchanged and no
        ''' value is rejected here. Giving meaning to particular values is left to the caller.
        ''' </summary>
        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class tm
        
        ''' <summary>
        ''' tm is the element type of Terminals.trm. It has the same members and types as Terminal
        ''' except exm, with no shared base type. Copying between them is done member by member, and
        ''' a member added to one class is not picked up by the other.
        ''' </summary>
        Private datField As String
        
        ''' <summary>
        ''' rep through nav are all text. The serializer checks nothing about their shape, and each
        ''' stays Nothing on a new tm until it is set or read from an element.
        ''' </summary>
        Private repField As String
        
        Private tvcField As String
        
        Private hlpField As String
        
        Private totField As String
        
        Private pdfField As String
        
        Private hubField As String
        
        Private cmyField As String
        
        Private sysField As String
        
        Private webField As String
        
        Private navField As String
        
        Private vgpField As String
        
        Private pwdField As String
        
        Private excField As String
        
        ''' <summary>
        ''' exr and exo through sxx are Double, while exc and ext between them are String. Moving a
        ''' value from one group to the other needs an explicit conversion under Option Strict.
        ''' CDbl("abc") throws InvalidCastException, while CDbl on a Nothing exc gives 0 instead of
        ''' throwing.
        ''' </summary>
        Private exrField As Double
        
        Private extField As String
        
        Private exoField As Double
        
        Private exyField As Double
        
        Private exzField As Double
        
        Private exxField As Double
        
        Private exwField As Double
        
        Private exvField As Double
        
        Private exuField As Double
        
        Private sxxField As Double
        
        ''' <summary>
        ''' uv is a Single array, which keeps about seven significant digits, so 1234567.89 reads
        ''' back as 1234568. The array stays Nothing when no uv elements arrive.
        ''' </summary>
        Private uvField() As Single
        
        ''' <summary>
        ''' lid and cid are Long here as in Voucher and venueinfo. Assigning them to an Integer
        ''' needs an explicit conversion under Option Strict, and that conversion throws above
        ''' 2,147,483,647.
        ''' </summary>
        Private lidField As Long
        
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        Private typField As String
        
        Private balField As Double
        
        Private cidField As Long
        
        Private accField As String
        
        Private pinField As String
        
        Private jobField As String
        
        Private tx1Field As String
        
        Private tx2Field As String
        
        Private kalField As String
        
        Private flgField As Integer
        
        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property
        
        Public Property rep() As String
            Get
                Return Me.repField
            End Get
            Set
                Me.repField = value
            End Set
        End Property
        
        Public Property tvc() As String
            Get
                Return Me.tvcField
            End Get
            Set
                Me.tvcField = value
            End Set
        End Property
        
        Public Property hlp() As String
            Get
                Return Me.hlpField
            End Get
            Set
                Me.hlpField = value
            End Set
        End Property
        
        Public Property tot() As String
            Get
                Return Me.totField
            End Get
            Set
                Me.totField = value
            End Set
        End Property
        
        Public Property pdf() As String
            Get
                Return Me.pdfField
            End Get
            Set
                Me.pdfField = value
            End Set
        End Property
        
        Public Property hub() As String
            Get
                Return Me.hubField
            End Get
            Set
                Me.hubField = value
            End Set
        End Property
        
        Public Property cmy() As String
            Get
                Return Me.cmyField
            End Get
            Set
                Me.cmyField = value
            End Set
        End Property
        
        Public Property sys() As String
            Get
                Return Me.sysField
            End Get
            Set
                Me.sysField = value
            End Set
        End Property
        
        Public Property web() As String
            Get
                Return Me.webField
            End Get
            Set
                Me.webField = value
            End Set
        End Property
        
        Public Property nav() As String
            Get
                Return Me.navField
            End Get
            Set
                Me.navField = value
            End Set
        End Property
        
        Public Property vgp() As String
            Get
                Return Me.vgpField
            End Get
            Set
                Me.vgpField = value
            End Set
        End Property
        
        Public Property pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                Me.pwdField = value
            End Set
        End Property
        
        Public Property exc() As String
            Get
                Return Me.excField
            End Get
            Set
                Me.excField = value
            End Set
        End Property
        
        Public Property exr() As Double
            Get
                Return Me.exrField
            End Get
            Set
                Me.exrField = value
            End Set
        End Property
        
        Public Property ext() As String
            Get
                Return Me.extField
            End Get
            Set
                Me.extField = value
            End Set
        End Property
        
        Public Property exo() As Double
            Get
                Return Me.exoField
            End Get
            Set
                Me.exoField = value
            End Set
        End Property
        
        Public Property exy() As Double
            Get
                Return Me.exyField
            End Get
            Set
                Me.exyField = value
            End Set
        End Property
        
        Public Property exz() As Double
            Get
                Return Me.exzField
            End Get
            Set
                Me.exzField = value
            End Set
        End Property
        
        Public Property exx() As Double
            Get
                Return Me.exxField
            End Get
            Set
                Me.exxField = value
            End Set
        End Property
        
        Public Property exw() As Double
            Get
                Return Me.exwField
            End Get
            Set
                Me.exwField = value
            End Set
        End Property
        
        Public Property exv() As Double
            Get
                Return Me.exvField
            End Get
            Set
                Me.exvField = value
            End Set
        End Property
        
        Public Property exu() As Double
            Get
                Return Me.exuField
            End Get
            Set
                Me.exuField = value
            End Set
        End Property
        
        Public Property sxx() As Double
            Get
                Return Me.sxxField
            End Get
            Set
                Me.sxxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Widening a uv item to Double exposes the Single rounding: 0.1F becomes
        ''' 0.100000001490116. So CDbl(uv(0)) = 0.1 is False even when the element held 0.1.
        ''' </summary>
        Public Property uv() As Single()
            Get
                Return Me.uvField
            End Get
            Set
                Me.uvField = value
            End Set
        End Property
        
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Option Compare Text also governs Select Case, &lt;, &gt; and Like on strings in this
        ''' file. A Select Case on typ written here therefore treats "A" and "a" as the same case.
        ''' </summary>
        Public Property typ() As String
            Get
                Return Me.typField
            End Get
            Set
                Me.typField = value
            End Set
        End Property
        
        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property
        
        Public Property cid() As Long
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        Public Property acc() As String
            Get
                Return Me.accField
            End Get
            Set
                Me.accField = value
            End Set
        End Property
        
        Public Property pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' job, tx1 and tx2 are String in tm, Terminal and venueinfo alike, so they copy among the
        ''' three with no conversion.
        ''' </summary>
        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property
        
        Public Property tx1() As String
            Get
                Return Me.tx1Field
            End Get
            Set
                Me.tx1Field = value
            End Set
        End Property
        
        Public Property tx2() As String
            Get
                Return Me.tx2Field
            End Get
            Set
                Me.tx2Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' venueinfo has no kal, so a tm filled from a venueinfo keeps whatever kal it already
        ''' held, which is Nothing on a new tm.
        ''' </summary>
        Public Property kal() As String
            Get
                Return Me.kalField
            End Get
            Set
                Me.kalField = value
            End Set
        End Property
        
        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Terminals
        
        ''' <summary>
        ''' An absent exm element leaves Nothing, while an empty element gives an empty string. A
        ''' test for only one of the two lets the other through.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' Terminals.org and the org of each tm item are separate values, and nothing here makes
        ''' the items match the outer org.
        ''' </summary>
        Private orgField As String
        
        ''' <summary>
        ''' cnt is sent apart from trm, and nothing here keeps the two in step. For example, cnt can
        ''' read 3 while trm holds 2 items, or while trm is Nothing.
        ''' </summary>
        Private cntField As Integer
        
        ''' <summary>
        ''' trm items are tm, so a Terminal cannot be placed in this array without copying its
        ''' members into a new tm.
        ''' </summary>
        Private trmField() As tm
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        ''' <summary>
        ''' trm has no XmlElement attribute, so it is one trm wrapper element whose children take
        ''' their name from the item type, tm. Renaming the tm class would change those child
        ''' element names and stop them from binding.
        ''' </summary>
        Public Property trm() As tm()
            Get
                Return Me.trmField
            End Get
            Set
                Me.trmField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Terminal
        
        ''' <summary>
        ''' Terminal carries a single terminal: exm plus the same members as tm. The trm array of
        ''' Terminals holds tm items, never Terminal.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' Like every class here, Terminal declares no constructor, so it keeps the implicit public
        ''' parameterless constructor the serializer needs to create instances. Adding a constructor
        ''' with parameters removes that implicit one unless a parameterless constructor is also
        ''' written.
        ''' </summary>
        Private datField As String
        
        Private repField As String
        
        Private tvcField As String
        
        Private hlpField As String
        
        Private totField As String
        
        Private pdfField As String
        
        Private hubField As String
        
        Private cmyField As String
        
        Private sysField As String
        
        Private webField As String
        
        Private navField As String
        
        Private vgpField As String
        
        Private pwdField As String
        
        Private excField As String
        
        Private exrField As Double
        
        Private extField As String
        
        Private exoField As Double
        
        Private exyField As Double
        
        Private exzField As Double
        
        Private exxField As Double
        
        Private exwField As Double
        
        Private exvField As Double
        
        Private exuField As Double
        
        Private sxxField As Double
        
        Private uvField() As Single
        
        Private lidField As Long
        
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        Private typField As String
        
        Private balField As Double
        
        Private cidField As Long
        
        Private accField As String
        
        Private pinField As String
        
        Private jobField As String
        
        Private tx1Field As String
        
        Private tx2Field As String
        
        Private kalField As String
        
        Private flgField As Integer
        
        ''' <summary>
        ''' tm has no member for exm. A Terminal copied into a tm drops exm, and a tm copied into a
        ''' Terminal leaves the Terminal's exm as it was.
        ''' </summary>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property
        
        Public Property rep() As String
            Get
                Return Me.repField
            End Get
            Set
                Me.repField = value
            End Set
        End Property
        
        Public Property tvc() As String
            Get
                Return Me.tvcField
            End Get
            Set
                Me.tvcField = value
            End Set
        End Property
        
        Public Property hlp() As String
            Get
                Return Me.hlpField
            End Get
            Set
                Me.hlpField = value
            End Set
        End Property
        
        Public Property tot() As String
            Get
                Return Me.totField
            End Get
            Set
                Me.totField = value
            End Set
        End Property
        
        Public Property pdf() As String
            Get
                Return Me.pdfField
            End Get
            Set
                Me.pdfField = value
            End Set
        End Property
        
        Public Property hub() As String
            Get
                Return Me.hubField
            End Get
            Set
                Me.hubField = value
            End Set
        End Property
        
        Public Property cmy() As String
            Get
                Return Me.cmyField
            End Get
            Set
                Me.cmyField = value
            End Set
        End Property
        
        Public Property sys() As String
            Get
                Return Me.sysField
            End Get
            Set
                Me.sysField = value
            End Set
        End Property
        
        Public Property web() As String
            Get
                Return Me.webField
            End Get
            Set
                Me.webField = value
            End Set
        End Property
        
        Public Property nav() As String
            Get
                Return Me.navField
            End Get
            Set
                Me.navField = value
            End Set
        End Property
        
        Public Property vgp() As String
            Get
                Return Me.vgpField
            End Get
            Set
                Me.vgpField = value
            End Set
        End Property
        
        Public Property pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                Me.pwdField = value
            End Set
        End Property
        
        Public Property exc() As String
            Get
                Return Me.excField
            End Get
            Set
                Me.excField = value
            End Set
        End Property
        
        Public Property exr() As Double
            Get
                Return Me.exrField
            End Get
            Set
                Me.exrField = value
            End Set
        End Property
        
        Public Property ext() As String
            Get
                Return Me.extField
            End Get
            Set
                Me.extField = value
            End Set
        End Property
        
        Public Property exo() As Double
            Get
                Return Me.exoField
            End Get
            Set
                Me.exoField = value
            End Set
        End Property
        
        Public Property exy() As Double
            Get
                Return Me.exyField
            End Get
            Set
                Me.exyField = value
            End Set
        End Property
        
        Public Property exz() As Double
            Get
                Return Me.exzField
            End Get
            Set
                Me.exzField = value
            End Set
        End Property
        
        Public Property exx() As Double
            Get
                Return Me.exxField
            End Get
            Set
                Me.exxField = value
            End Set
        End Property
        
        Public Property exw() As Double
            Get
                Return Me.exwField
            End Get
            Set
                Me.exwField = value
            End Set
        End Property
        
        Public Property exv() As Double
            Get
                Return Me.exvField
            End Get
            Set
                Me.exvField = value
            End Set
        End Property
        
        Public Property exu() As Double
            Get
                Return Me.exuField
            End Get
            Set
                Me.exuField = value
            End Set
        End Property
        
        Public Property sxx() As Double
            Get
                Return Me.sxxField
            End Get
            Set
                Me.sxxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning one object's uv to another's, such as Terminal.uv to tm.uv, shares a single
        ''' array, so changing an item through either object shows in both. CType(uv.Clone(),
        ''' Single()) gives an independent copy. Test for Nothing first, because calling Clone on a
        ''' Nothing uv throws NullReferenceException.
        ''' </summary>
        Public Property uv() As Single()
            Get
                Return Me.uvField
            End Get
            Set
                Me.uvField = value
            End Set
        End Property
        
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        Public Property typ() As String
            Get
                Return Me.typField
            End Get
            Set
                Me.typField = value
            End Set
        End Property
        
        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property
        
        Public Property cid() As Long
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        Public Property acc() As String
            Get
                Return Me.accField
            End Get
            Set
                Me.accField = value
            End Set
        End Property
        
        Public Property pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property
        
        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property
        
        Public Property tx1() As String
            Get
                Return Me.tx1Field
            End Get
            Set
                Me.tx1Field = value
            End Set
        End Property
        
        Public Property tx2() As String
            Get
                Return Me.tx2Field
            End Get
            Set
                Me.tx2Field = value
            End Set
        End Property
        
        Public Property kal() As String
            Get
                Return Me.kalField
            End Get
            Set
                Me.kalField = value
            End Set
        End Property
        
        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class venueinfo
        
        ''' <summary>
        ''' venueinfo is the element type of Group.ven. Its members are those of tm from lid onward
        ''' except kal, with the same types, so a tm can be filled from it member by member.
        ''' </summary>
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        Private lidField As Long
        
        Private typField As String
        
        Private balField As Double
        
        Private cidField As Long
        
        Private accField As String
        
        Private pinField As String
        
        Private jobField As String
        
        Private tx1Field As String
        
        Private tx2Field As String
        
        Private flgField As Integer
        
        ''' <summary>
        ''' venueinfo has none of the members dat through uv, so a tm filled from a venueinfo also
        ''' keeps its own values for those.
        ''' </summary>
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property
        
        Public Property typ() As String
            Get
                Return Me.typField
            End Get
            Set
                Me.typField = value
            End Set
        End Property
        
        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property
        
        Public Property cid() As Long
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        Public Property acc() As String
            Get
                Return Me.accField
            End Get
            Set
                Me.accField = value
            End Set
        End Property
        
        Public Property pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property
        
        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property
        
        Public Property tx1() As String
            Get
                Return Me.tx1Field
            End Get
            Set
                Me.tx1Field = value
            End Set
        End Property
        
        Public Property tx2() As String
            Get
                Return Me.tx2Field
            End Get
            Set
                Me.tx2Field = value
            End Set
        End Property
        
        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Group
        
        ''' <summary>
        ''' Group carries exm, org, grp, pwd, nvn and the ven array. Serializable also lets the
        ''' runtime formatters copy these objects, and it plays no part in the XML exchange.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' Each venueinfo in ven carries its own org and grp, and nothing here keeps them equal to
        ''' this Group's org and grp.
        ''' </summary>
        Private orgField As String
        
        ''' <summary>
        ''' The runtime formatters enabled by Serializable record the private field names, such as
        ''' grpField, while the XML follows the property names. Renaming a field therefore leaves
        ''' the XML unchanged but changes the form the formatters produce and expect.
        ''' </summary>
        Private grpField As String
        
        Private pwdField As String
        
        ''' <summary>
        ''' nvn is sent apart from the ven array, and nothing here keeps it equal to ven.Length.
        ''' </summary>
        Private nvnField As Integer
        
        ''' <summary>
        ''' ven here is an array of venueinfo, while every other ven in this namespace is a String.
        ''' Code moving data between a Group and a Voucher or tm must not treat the two alike.
        ''' </summary>
        Private venField() As venueinfo
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
        
        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
        
        Public Property pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                Me.pwdField = value
            End Set
        End Property
        
        Public Property nvn() As Integer
            Get
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning to this setter stores the array reference as given, so later changes to that
        ''' array show through the property.
        ''' </summary>
        Public Property ven() As venueinfo()
            Get
                ' The getter returns the stored array itself, not a copy, so code that replaces an
                ' item through it changes this Group.
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Tote
        
        ''' <summary>
        ''' Tote holds odds for one race. win through ptd are text, so any numeric reading of them
        ''' is done by the caller, and the serializer checks nothing about their content.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' tid, trk and nat are text. tid is a String here as in EventLineinfo, so the two copy
        ''' directly.
        ''' </summary>
        Private tidField As String
        
        Private trkField As String
        
        Private natField As String
        
        ''' <summary>
        ''' crc and mtp read as 0 when their elements are absent, the same as a zero that was sent.
        ''' Text that is not a valid Int32 in either element makes the whole Tote fail to
        ''' deserialize.
        ''' </summary>
        Private crcField As Integer
        
        ''' <summary>
        ''' Any Int32 is accepted here, negative values included, and nothing limits mtp to a range.
        ''' </summary>
        Private mtpField As Integer
        
        ''' <summary>
        ''' Reading these as numbers with CDbl or CDec follows the current culture, so "2.5" can
        ''' come out as 25 where the decimal separator is a comma. Double.Parse with
        ''' CultureInfo.InvariantCulture reads it as 2.5. An absent win is Nothing, which CDbl turns
        ''' into 0. An empty element gives "", which CDbl rejects with InvalidCastException.
        ''' </summary>
        Private winField As String
        
        Private plcField As String
        
        Private shwField As String
        
        Private quiField As String
        
        Private exaField As String
        
        Private dblField As String
        
        Private swgField As String
        
        Private ptdField As String
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property
        
        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property
        
        Public Property nat() As String
            Get
                Return Me.natField
            End Get
            Set
                Me.natField = value
            End Set
        End Property
        
        Public Property crc() As Integer
            Get
                Return Me.crcField
            End Get
            Set
                Me.crcField = value
            End Set
        End Property
        
        Public Property mtp() As Integer
            Get
                Return Me.mtpField
            End Get
            Set
                Me.mtpField = value
            End Set
        End Property
        
        Public Property win() As String
            Get
                Return Me.winField
            End Get
            Set
                Me.winField = value
            End Set
        End Property
        
        Public Property plc() As String
            Get
                Return Me.plcField
            End Get
            Set
                Me.plcField = value
            End Set
        End Property
        
        Public Property shw() As String
            Get
                Return Me.shwField
            End Get
            Set
                Me.shwField = value
            End Set
        End Property
        
        Public Property qui() As String
            Get
                Return Me.quiField
            End Get
            Set
                Me.quiField = value
            End Set
        End Property
        
        Public Property exa() As String
            Get
                Return Me.exaField
            End Get
            Set
                Me.exaField = value
            End Set
        End Property
        
        Public Property dbl() As String
            Get
                Return Me.dblField
            End Get
            Set
                Me.dblField = value
            End Set
        End Property
        
        Public Property swg() As String
            Get
                Return Me.swgField
            End Get
            Set
                Me.swgField = value
            End Set
        End Property
        
        Public Property ptd() As String
            Get
                Return Me.ptdField
            End Get
            Set
                Me.ptdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class EventLineinfo
        
        ''' <summary>
        ''' EventLineinfo is one entry of EventRunnerinfo.lin. Every member is String, including stl
        ''' and pst, which are Integer in EventRunnerinfo. So nothing about their content is checked
        ''' when the XML is read.
        ''' </summary>
        Private dbcField As String
        
        ''' <summary>
        ''' nam, jky and wgt are String both here and in EventRunnerinfo, so they copy between a
        ''' line and a runner directly, unlike stl and pst.
        ''' </summary>
        Private namField As String
        
        Private tidField As String
        
        ''' <summary>
        ''' dat is text, so a value here is never checked as a date when it is read, and any parsing
        ''' is left to the caller.
        ''' </summary>
        Private datField As String
        
        Private sigField As String
        
        Private racField As String
        
        Private grdField As String
        
        Private dstField As String
        
        Private prsField As String
        
        Private clmField As String
        
        Private wtmField As String
        
        Private gngField As String
        
        Private srfField As String
        
        Private wgtField As String
        
        Private pstField As String
        
        ''' <summary>
        ''' Moving stl or pst into EventRunnerinfo takes CInt or Integer.Parse. "3" gives 3 either
        ''' way, while "3a" throws InvalidCastException under CInt and FormatException under
        ''' Integer.Parse.
        ''' </summary>
        Private stlField As String
        
        Private brkField As String
        
        ''' <summary>
        ''' ca1/by1 and ca2/by2 are fixed numbered pairs, not an array. Each one is filled only when
        ''' its own element is present, so any of them may be Nothing while the others are set.
        ''' </summary>
        Private ca1Field As String
        
        ''' <summary>
        ''' String.IsNullOrEmpty treats an absent element and an empty one alike, which a test
        ''' against Nothing alone or against "" alone does not.
        ''' </summary>
        Private by1Field As String
        
        Private ca2Field As String
        
        Private by2Field As String
        
        Private finField As String
        
        Private fbyField As String
        
        Private atmField As String
        
        Private scrField As String
        
        Private favField As String
        
        Private oddField As String
        
        Private comField As String
        
        Private jkyField As String
        
        ''' <summary>
        ''' ar1 through aw4 are four fixed pairs plus arn, each a separate String. A pair may arrive
        ''' with one half set and the other left Nothing.
        ''' </summary>
        Private ar1Field As String
        
        Private aw1Field As String
        
        Private ar2Field As String
        
        Private aw2Field As String
        
        Private ar3Field As String
        
        Private aw3Field As String
        
        Private ar4Field As String
        
        Private aw4Field As String
        
        ''' <summary>
        ''' arn is a single String beside the four pairs, not part of any of them.
        ''' </summary>
        Private arnField As String
        
        Public Property dbc() As String
            Get
                Return Me.dbcField
            End Get
            Set
                Me.dbcField = value
            End Set
        End Property
        
        Public Property nam() As String
            Get
                Return Me.namField
            End Get
            Set
                Me.namField = value
            End Set
        End Property
        
        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property
        
        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property
        
        Public Property sig() As String
            Get
                Return Me.sigField
            End Get
            Set
                Me.sigField = value
            End Set
        End Property
        
        Public Property rac() As String
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
        
        Public Property grd() As String
            Get
                Return Me.grdField
            End Get
            Set
                Me.grdField = value
            End Set
        End Property
        
        Public Property dst() As String
            Get
                Return Me.dstField
            End Get
            Set
                Me.dstField = value
            End Set
        End Property
        
        Public Property prs() As String
            Get
                Return Me.prsField
            End Get
            Set
                Me.prsField = value
            End Set
        End Property
        
        Public Property clm() As String
            Get
                Return Me.clmField
            End Get
            Set
                Me.clmField = value
            End Set
        End Property
        
        Public Property wtm() As String
            Get
                Return Me.wtmField
            End Get
            Set
                Me.wtmField = value
            End Set
        End Property
        
        Public Property gng() As String
            Get
                Return Me.gngField
            End Get
            Set
                Me.gngField = value
            End Set
        End Property
        
        Public Property srf() As String
            Get
                Return Me.srfField
            End Get
            Set
                Me.srfField = value
            End Set
        End Property
        
        Public Property wgt() As String
            Get
                Return Me.wgtField
            End Get
            Set
                Me.wgtField = value
            End Set
        End Property
        
        Public Property pst() As String
            Get
                Return Me.pstField
            End Get
            Set
                Me.pstField = value
            End Set
        End Property
        
        Public Property stl() As String
            Get
                Return Me.stlField
            End Get
            Set
                Me.stlField = value
            End Set
        End Property
        
        Public Property brk() As String
            Get
                Return Me.brkField
            End Get
            Set
                Me.brkField = value
            End Set
        End Property
        
        Public Property ca1() As String
            Get
                Return Me.ca1Field
            End Get
            Set
                Me.ca1Field = value
            End Set
        End Property
        
        Public Property by1() As String
            Get
                Return Me.by1Field
            End Get
            Set
                Me.by1Field = value
            End Set
        End Property
        
        Public Property ca2() As String
            Get
                Return Me.ca2Field
            End Get
            Set
                Me.ca2Field = value
            End Set
        End Property
        
        Public Property by2() As String
            Get
                Return Me.by2Field
            End Get
            Set
                Me.by2Field = value
            End Set
        End Property
        
        Public Property fin() As String
            Get
                Return Me.finField
            End Get
            Set
                Me.finField = value
            End Set
        End Property
        
        Public Property fby() As String
            Get
                Return Me.fbyField
            End Get
            Set
                Me.fbyField = value
            End Set
        End Property
        
        Public Property atm() As String
            Get
                Return Me.atmField
            End Get
            Set
                Me.atmField = value
            End Set
        End Property
        
        Public Property scr() As String
            Get
                Return Me.scrField
            End Get
            Set
                Me.scrField = value
            End Set
        End Property
        
        Public Property fav() As String
            Get
                Return Me.favField
            End Get
            Set
                Me.favField = value
            End Set
        End Property
        
        Public Property odd() As String
            Get
                Return Me.oddField
            End Get
            Set
                Me.oddField = value
            End Set
        End Property
        
        Public Property com() As String
            Get
                Return Me.comField
            End Get
            Set
                Me.comField = value
            End Set
        End Property
        
        Public Property jky() As String
            Get
                Return Me.jkyField
            End Get
            Set
                Me.jkyField = value
            End Set
        End Property
        
        Public Property ar1() As String
            Get
                Return Me.ar1Field
            End Get
            Set
                Me.ar1Field = value
            End Set
        End Property
        
        Public Property aw1() As String
            Get
                Return Me.aw1Field
            End Get
            Set
                Me.aw1Field = value
            End Set
        End Property
        
        Public Property ar2() As String
            Get
                Return Me.ar2Field
            End Get
            Set
                Me.ar2Field = value
            End Set
        End Property
        
        Public Property aw2() As String
            Get
                Return Me.aw2Field
            End Get
            Set
                Me.aw2Field = value
            End Set
        End Property
        
        Public Property ar3() As String
            Get
                Return Me.ar3Field
            End Get
            Set
                Me.ar3Field = value
            End Set
        End Property
        
        Public Property aw3() As String
            Get
                Return Me.aw3Field
            End Get
            Set
                Me.aw3Field = value
            End Set
        End Property
        
        Public Property ar4() As String
            Get
                Return Me.ar4Field
            End Get
            Set
                Me.ar4Field = value
            End Set
        End Property
        
        Public Property aw4() As String
            Get
                Return Me.aw4Field
            End Get
            Set
                Me.aw4Field = value
            End Set
        End Property
        
        Public Property arn() As String
            Get
                Return Me.arnField
            End Get
            Set
                Me.arnField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class EventRunnerinfo
        
        ''' <summary>
        ''' EventRunnerinfo holds one runner, and its lin array holds EventLineinfo entries. stl and
        ''' pst are Integer here but String in EventLineinfo. Under Option Strict, moving a value
        ''' between the two needs an explicit conversion. Non-numeric text in this element makes
        ''' deserialization throw, where the line element would accept the same text.
        ''' </summary>
        Private stlField As Integer
        
        Private pstField As Integer
        
        Private namField As String
        
        Private tagField As String
        
        Private mlnField As String
        
        Private dlrField As String
        
        Private jkyField As String
        
        Private wgtField As String
        
        Private alwField As String
        
        Private kenField As String
        
        Private trnField As String
        
        Private tstField As String
        
        Private btmField As String
        
        Private hgdField As String
        
        Private lgdField As String
        
        Private ppsField As String
        
        ''' <summary>
        ''' pp1 through pp3 and gd1 through gd3 are fixed sets of separate String properties, as are
        ''' the cy and py groups further down. The serializer fills each one only when its element
        ''' is present.
        ''' </summary>
        Private pp1Field As String
        
        Private pp2Field As String
        
        Private pp3Field As String
        
        ''' <summary>
        ''' gds and pps each stand beside their numbered set as separate Strings, and nothing here
        ''' derives one from the others.
        ''' </summary>
        Private gdsField As String
        
        Private gd1Field As String
        
        Private gd2Field As String
        
        Private gd3Field As String
        
        ''' <summary>
        ''' The cy group after ctk and the py group after ptk hold parallel letter sets. Nothing
        ''' ties a cy member to its py counterpart, and either group may be only partly filled.
        ''' </summary>
        Private ctkField As String
        
        Private cyrField As String
        
        Private cywField As String
        
        Private cypField As String
        
        Private cysField As String
        
        Private cyeField As String
        
        Private ptkField As String
        
        Private pyrField As String
        
        Private pywField As String
        
        Private pypField As String
        
        Private pysField As String
        
        Private pyeField As String
        
        Private ageField As String
        
        Private colField As String
        
        Private genField As String
        
        Private wlpField As String
        
        Private sirField As String
        
        Private damField As String
        
        Private dbyField As String
        
        Private ownField As String
        
        Private rcoField As String
        
        Private slkField As String
        
        Private imgField As String
        
        ''' <summary>
        ''' nln travels as its own Integer, and nothing here ties it to lin.Length. A loop bounded
        ''' by nln alone can stop short of lin or run past its end.
        ''' </summary>
        Private nlnField As Integer
        
        ''' <summary>
        ''' lin stays Nothing when the service sends no lin elements, so a For Each over it needs a
        ''' Nothing test first.
        ''' </summary>
        Private linField() As EventLineinfo
        
        Public Property stl() As Integer
            Get
                Return Me.stlField
            End Get
            Set
                Me.stlField = value
            End Set
        End Property
        
        Public Property pst() As Integer
            Get
                Return Me.pstField
            End Get
            Set
                Me.pstField = value
            End Set
        End Property
        
        Public Property nam() As String
            Get
                Return Me.namField
            End Get
            Set
                Me.namField = value
            End Set
        End Property
        
        Public Property tag() As String
            Get
                Return Me.tagField
            End Get
            Set
                Me.tagField = value
            End Set
        End Property
        
        Public Property mln() As String
            Get
                Return Me.mlnField
            End Get
            Set
                Me.mlnField = value
            End Set
        End Property
        
        Public Property dlr() As String
            Get
                Return Me.dlrField
            End Get
            Set
                Me.dlrField = value
            End Set
        End Property
        
        Public Property jky() As String
            Get
                Return Me.jkyField
            End Get
            Set
                Me.jkyField = value
            End Set
        End Property
        
        Public Property wgt() As String
            Get
                Return Me.wgtField
            End Get
            Set
                Me.wgtField = value
            End Set
        End Property
        
        Public Property alw() As String
            Get
                Return Me.alwField
            End Get
            Set
                Me.alwField = value
            End Set
        End Property
        
        Public Property ken() As String
            Get
                Return Me.kenField
            End Get
            Set
                Me.kenField = value
            End Set
        End Property
        
        Public Property trn() As String
            Get
                Return Me.trnField
            End Get
            Set
                Me.trnField = value
            End Set
        End Property
        
        Public Property tst() As String
            Get
                Return Me.tstField
            End Get
            Set
                Me.tstField = value
            End Set
        End Property
        
        Public Property btm() As String
            Get
                Return Me.btmField
            End Get
            Set
                Me.btmField = value
            End Set
        End Property
        
        Public Property hgd() As String
            Get
                Return Me.hgdField
            End Get
            Set
                Me.hgdField = value
            End Set
        End Property
        
        Public Property lgd() As String
            Get
                Return Me.lgdField
            End Get
            Set
                Me.lgdField = value
            End Set
        End Property
        
        Public Property pps() As String
            Get
                Return Me.ppsField
            End Get
            Set
                Me.ppsField = value
            End Set
        End Property
        
        Public Property pp1() As String
            Get
                Return Me.pp1Field
            End Get
            Set
                Me.pp1Field = value
            End Set
        End Property
        
        Public Property pp2() As String
            Get
                Return Me.pp2Field
            End Get
            Set
                Me.pp2Field = value
            End Set
        End Property
        
        Public Property pp3() As String
            Get
                Return Me.pp3Field
            End Get
            Set
                Me.pp3Field = value
            End Set
        End Property
        
        Public Property gds() As String
            Get
                Return Me.gdsField
            End Get
            Set
                Me.gdsField = value
            End Set
        End Property
        
        Public Property gd1() As String
            Get
                Return Me.gd1Field
            End Get
            Set
                Me.gd1Field = value
            End Set
        End Property
        
        Public Property gd2() As String
            Get
                Return Me.gd2Field
            End Get
            Set
                Me.gd2Field = value
            End Set
        End Property
        
        Public Property gd3() As String
            Get
                Return Me.gd3Field
            End Get
            Set
                Me.gd3Field = value
            End Set
        End Property
        
        Public Property ctk() As String
            Get
                Return Me.ctkField
            End Get
            Set
                Me.ctkField = value
            End Set
        End Property
        
        Public Property cyr() As String
            Get
                Return Me.cyrField
            End Get
            Set
                Me.cyrField = value
            End Set
        End Property
        
        Public Property cyw() As String
            Get
                Return Me.cywField
            End Get
            Set
                Me.cywField = value
            End Set
        End Property
        
        Public Property cyp() As String
            Get
                Return Me.cypField
            End Get
            Set
                Me.cypField = value
            End Set
        End Property
        
        Public Property cys() As String
            Get
                Return Me.cysField
            End Get
            Set
                Me.cysField = value
            End Set
        End Property
        
        Public Property cye() As String
            Get
                Return Me.cyeField
            End Get
            Set
                Me.cyeField = value
            End Set
        End Property
        
        Public Property ptk() As String
            Get
                Return Me.ptkField
            End Get
            Set
                Me.ptkField = value
            End Set
        End Property
        
        Public Property pyr() As String
            Get
                Return Me.pyrField
            End Get
            Set
                Me.pyrField = value
            End Set
        End Property
        
        Public Property pyw() As String
            Get
                Return Me.pywField
            End Get
            Set
                Me.pywField = value
            End Set
        End Property
        
        Public Property pyp() As String
            Get
                Return Me.pypField
            End Get
            Set
                Me.pypField = value
            End Set
        End Property
        
        Public Property pys() As String
            Get
                Return Me.pysField
            End Get
            Set
                Me.pysField = value
            End Set
        End Property
        
        Public Property pye() As String
            Get
                Return Me.pyeField
            End Get
            Set
                Me.pyeField = value
            End Set
        End Property
        
        Public Property age() As String
            Get
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
            End Set
        End Property
        
        Public Property col() As String
            Get
                Return Me.colField
            End Get
            Set
                Me.colField = value
            End Set
        End Property
        
        Public Property gen() As String
            Get
                Return Me.genField
            End Get
            Set
                Me.genField = value
            End Set
        End Property
        
        Public Property wlp() As String
            Get
                Return Me.wlpField
            End Get
            Set
                Me.wlpField = value
            End Set
        End Property
        
        Public Property sir() As String
            Get
                Return Me.sirField
            End Get
            Set
                Me.sirField = value
            End Set
        End Property
        
        Public Property dam() As String
            Get
                Return Me.damField
            End Get
            Set
                Me.damField = value
            End Set
        End Property
        
        Public Property dby() As String
            Get
                Return Me.dbyField
            End Get
            Set
                Me.dbyField = value
            End Set
        End Property
        
        Public Property own() As String
            Get
                Return Me.ownField
            End Get
            Set
                Me.ownField = value
            End Set
        End Property
        
        Public Property rco() As String
            Get
                Return Me.rcoField
            End Get
            Set
                Me.rcoField = value
            End Set
        End Property
        
        Public Property slk() As String
            Get
                Return Me.slkField
            End Get
            Set
                Me.slkField = value
            End Set
        End Property
        
        Public Property img() As String
            Get
                Return Me.imgField
            End Get
            Set
                Me.imgField = value
            End Set
        End Property
        
        Public Property nln() As Integer
            Get
                Return Me.nlnField
            End Get
            Set
                Me.nlnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' lin has no XmlElement attribute, so it is one lin wrapper element whose children take
        ''' the item type's name, EventLineinfo. A wrapper that is present but empty gives a
        ''' zero-length array rather than Nothing.
        ''' </summary>
        Public Property lin() As EventLineinfo()
            Get
                Return Me.linField
            End Get
            Set
                Me.linField = value
            End Set
        End Property
    End Class
End Namespace
