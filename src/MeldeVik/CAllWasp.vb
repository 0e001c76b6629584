' Defines plain data classes that XmlSerializer reads from and writes to XML. Each class keeps
' private backing fields behind public read/write properties and adds no logic. Several classes
' nest others: Community holds an orginfo array, orginfo a grpinfo array, FeeReport a feeinfo
' array, TerminalShop one shop, BetList a betinfo array, BetDates a dateinfo array, and Runnerinfo
' a Lineinfo array. Each class declares the same XML namespace through XmlTypeAttribute, so nested
' objects serialize as elements in that namespace. Nothing here validates, computes or
' synchronizes values, so properties can be set in any order and an object holds only what callers
' or the serializer put into it.
Option Compare Text
Imports System
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Namespace MeldeVik
#Region "All Class definitions from XSD"

''' <summary>Top level collection of data</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class Community

    ''' <summary>
    ''' Community's String fields start as Nothing. When writing, XmlSerializer leaves out the
    ''' element for a Nothing string, and when reading it leaves the field Nothing if the element is
    ''' missing. Code that reads exm, hub, cmy, pwd, sys, web or nav must therefore allow for
    ''' Nothing, not only for text. The Serializable attribute on each class also lets runtime
    ''' formatters copy these private fields directly, which XmlSerializer itself does not need.
    ''' </summary>
    Private exmField As String

    Private hubField As String

    Private cmyField As String

    Private pwdField As String

    Private sysField As String

    Private webField As String

    Private navField As String

    ''' <summary>
    ''' nog is an Integer that defaults to 0. Because it is a value type, XmlSerializer always
    ''' writes it, so a document without a nog element reads back as 0 and cannot be told apart from
    ''' an explicit 0. Nothing in this class ties nog to the length of org. A caller that replaces
    ''' or resizes the org array must set nog itself if the two are meant to agree.
    ''' </summary>
    Private nogField As Integer

    ''' <summary>
    ''' With no XmlArray or XmlElement attribute, XmlSerializer writes this array as a wrapper
    ''' element named org, with one orginfo child element per entry. A Nothing array writes no
    ''' wrapper at all, and on read a missing wrapper leaves the field Nothing. Callers that loop
    ''' over org should test for Nothing before reading its Length.
    ''' </summary>
    Private orgField() As orginfo

    ''' <summary>
    ''' Like every property in this file, exm's getter and setter only read and write the backing
    ''' field, with no checks. Any value, including Nothing, is accepted and returned unchanged. No
    ''' XmlElement attribute overrides the name, so the property name is the XML element name, and
    ''' renaming exm changes the XML that is read and written.
    ''' </summary>
    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    Public Property hub() As String
        Get
            Return Me.hubField
        End Get
        Set(ByVal value As String)
            Me.hubField = value
        End Set
    End Property

    Public Property cmy() As String
        Get
            Return Me.cmyField
        End Get
        Set(ByVal value As String)
            Me.cmyField = value
        End Set
    End Property

    Public Property pwd() As String
        Get
            Return Me.pwdField
        End Get
        Set(ByVal value As String)
            Me.pwdField = value
        End Set
    End Property

    Public Property sys() As String
        Get
            Return Me.sysField
        End Get
        Set(ByVal value As String)
            Me.sysField = value
        End Set
    End Property

    Public Property web() As String
        Get
            Return Me.webField
        End Get
        Set(ByVal value As String)
            Me.webField = value
        End Set
    End Property

    Public Property nav() As String
        Get
            Return Me.navField
        End Get
        Set(ByVal value As String)
            Me.navField = value
        End Set
    End Property

    Public Property nog() As Integer
        Get
            Return Me.nogField
        End Get
        Set(ByVal value As Integer)
            Me.nogField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored array itself, not a copy, so changing an element of the
    ''' returned array changes this Community's contents. Assigning a new array only swaps the
    ''' reference and leaves any array a caller obtained earlier untouched.
    ''' </summary>
    Public Property org() As orginfo()
        Get
            Return Me.orgField
        End Get
        Set(ByVal value As orginfo())
            Me.orgField = value
        End Set
    End Property
End Class

''' <summary>Information relating to one "customer" on the system. See also vgp</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class orginfo

    ''' <summary>
    ''' orginfo keeps the same pattern of one private field per property with no behavior. It mixes
    ''' Double (bnk) with Single (exo, exr, exu, exv, exy, exz and uv1 through uv9) and closes with
    ''' an Integer and a grpinfo array. Because of this mix, precision differs from member to member
    ''' even where the values look alike.
    ''' </summary>
    Private orgField As String

    Private pwdField As String

    Private autField As String

    Private vgpField As String

    ''' <summary>
    ''' bnk is the only Double in orginfo. It holds integers exactly up to 2^53, while the Single
    ''' members beside it lose exactness above 2^24. Copying bnk into any of those Single members
    ''' can therefore silently round the value.
    ''' </summary>
    Private bnkField As Double

    Private excField As String

    Private extField As String

    ''' <summary>
    ''' exo and the other Single members keep about seven significant digits. Assigning 16777217 to
    ''' exo stores 16777216, because Single cannot represent every integer above 2^24. Assigning the
    ''' same number to bnk keeps 16777217 exactly.
    ''' </summary>
    Private exoField As Single

    Private exrField As Single

    Private exuField As Single

    Private exvField As Single

    Private exyField As Single

    Private exzField As Single

    ''' <summary>
    ''' uv1 through uv9 are nine separate Single fields, not an array. Each one serializes as its
    ''' own element, a missing element reads back as 0, and adding a tenth value would take a new
    ''' field and property pair rather than a longer array.
    ''' </summary>
    Private uv1Field As Single

    Private uv2Field As Single

    Private uv3Field As Single

    Private uv4Field As Single

    Private uv5Field As Single

    Private uv6Field As Single

    Private uv7Field As Single

    Private uv8Field As Single

    Private uv9Field As Single

    ''' <summary>
    ''' ngp is independent of grp in the same way nog is independent of Community.org. It defaults
    ''' to 0, is always written, and nothing here updates it when grp changes.
    ''' </summary>
    Private ngpField As Integer

    ''' <summary>
    ''' grpField serializes as a wrapper element named grp holding one grpinfo element per entry. A
    ''' Nothing array writes no wrapper. The grp getter returns this same array reference, so edits
    ''' made through it change this orginfo.
    ''' </summary>
    Private grpField() As grpinfo

    ''' <summary>
    ''' orginfo.org is a String, while Community.org is an orginfo array. The names match, but the
    ''' elements they produce hold different content. Code that looks up org elements by name in raw
    ''' XML has to tell them apart by their parent element.
    ''' </summary>
    Public Property org() As String
        Get
            Return Me.orgField
        End Get
        Set(ByVal value As String)
            Me.orgField = value
        End Set
    End Property

    Public Property pwd() As String
        Get
            Return Me.pwdField
        End Get
        Set(ByVal value As String)
            Me.pwdField = value
        End Set
    End Property

    Public Property aut() As String
        Get
            Return Me.autField
        End Get
        Set(ByVal value As String)
            Me.autField = value
        End Set
    End Property

    Public Property vgp() As String
        Get
            Return Me.vgpField
        End Get
        Set(ByVal value As String)
            Me.vgpField = value
        End Set
    End Property

    Public Property bnk() As Double
        Get
            Return Me.bnkField
        End Get
        Set(ByVal value As Double)
            Me.bnkField = value
        End Set
    End Property

    Public Property exc() As String
        Get
            Return Me.excField
        End Get
        Set(ByVal value As String)
            Me.excField = value
        End Set
    End Property

    Public Property ext() As String
        Get
            Return Me.extField
        End Get
        Set(ByVal value As String)
            Me.extField = value
        End Set
    End Property

    Public Property exo() As Single
        Get
            Return Me.exoField
        End Get
        Set(ByVal value As Single)
            Me.exoField = value
        End Set
    End Property

    Public Property exr() As Single
        Get
            Return Me.exrField
        End Get
        Set(ByVal value As Single)
            Me.exrField = value
        End Set
    End Property

    Public Property exu() As Single
        Get
            Return Me.exuField
        End Get
        Set(ByVal value As Single)
            Me.exuField = value
        End Set
    End Property

    Public Property exv() As Single
        Get
            Return Me.exvField
        End Get
        Set(ByVal value As Single)
            Me.exvField = value
        End Set
    End Property

    Public Property exy() As Single
        Get
            Return Me.exyField
        End Get
        Set(ByVal value As Single)
            Me.exyField = value
        End Set
    End Property

    Public Property exz() As Single
        Get
            Return Me.exzField
        End Get
        Set(ByVal value As Single)
            Me.exzField = value
        End Set
    End Property

    Public Property uv1() As Single
        Get
            Return Me.uv1Field
        End Get
        Set(ByVal value As Single)
            Me.uv1Field = value
        End Set
    End Property

    Public Property uv2() As Single
        Get
            Return Me.uv2Field
        End Get
        Set(ByVal value As Single)
            Me.uv2Field = value
        End Set
    End Property

    Public Property uv3() As Single
        Get
            Return Me.uv3Field
        End Get
        Set(ByVal value As Single)
            Me.uv3Field = value
        End Set
    End Property

    Public Property uv4() As Single
        Get
            Return Me.uv4Field
        End Get
        Set(ByVal value As Single)
            Me.uv4Field = value
        End Set
    End Property

    Public Property uv5() As Single
        Get
            Return Me.uv5Field
        End Get
        Set(ByVal value As Single)
            Me.uv5Field = value
        End Set
    End Property

    Public Property uv6() As Single
        Get
            Return Me.uv6Field
        End Get
        Set(ByVal value As Single)
            Me.uv6Field = value
        End Set
    End Property

    Public Property uv7() As Single
        Get
            Return Me.uv7Field
        End Get
        Set(ByVal value As Single)
            Me.uv7Field = value
        End Set
    End Property

    Public Property uv8() As Single
        Get
            Return Me.uv8Field
        End Get
        Set(ByVal value As Single)
            Me.uv8Field = value
        End Set
    End Property

    Public Property uv9() As Single
        Get
            Return Me.uv9Field
        End Get
        Set(ByVal value As Single)
            Me.uv9Field = value
        End Set
    End Property

    Public Property ngp() As Integer
        Get
            Return Me.ngpField
        End Get
        Set(ByVal value As Integer)
            Me.ngpField = value
        End Set
    End Property

    Public Property grp() As grpinfo()
        Get
            Return Me.grpField
        End Get
        Set(ByVal value As grpinfo())
            Me.grpField = value
        End Set
    End Property
End Class

''' <summary>Information relating to a specific venue on the system</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class Venue

    ''' <summary>
    ''' Venue is a flat record with no nested objects or arrays. Its String members default to
    ''' Nothing and are omitted from the XML while Nothing. Its Long, Double and Integer members
    ''' default to 0 and are always written.
    ''' </summary>
    Private exmField As String

    Private orgField As String

    ''' <summary>
    ''' In Venue, grp is a single String, unlike orginfo.grp, which is a grpinfo array. shop.grp is
    ''' also a String. Mapping data between these classes therefore cannot copy grp across
    ''' unchanged.
    ''' </summary>
    Private grpField As String

    Private venField As String

    ''' <summary>
    ''' lid and cid are Long, so they accept values up to 9223372036854775807 and serialize as plain
    ''' integer text. On read, text that is not a valid Int64, such as an empty element or a number
    ''' beyond that range, makes XmlSerializer throw instead of truncating or defaulting.
    ''' </summary>
    Private lidField As Long

    Private typField As String

    ''' <summary>
    ''' bal is a Double here, but balance.bal further down is a String, so moving a value between
    ''' them needs explicit formatting and parsing. As with any Double, sums can show binary
    ''' rounding: 0.1 plus 0.2 gives 0.30000000000000004, not 0.3.
    ''' </summary>
    Private balField As Double

    Private cidField As Long

    Private accField As String

    Private pinField As String

    Private jobField As String

    Private tx1Field As String

    Private tx2Field As String

    ''' <summary>
    ''' flg is a plain Integer with no enumeration or bit constants defined beside it. Any Integer a
    ''' caller assigns, negative values included, is kept and serialized as it is.
    ''' </summary>
    Private flgField As Integer

    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    Public Property org() As String
        Get
            Return Me.orgField
        End Get
        Set(ByVal value As String)
            Me.orgField = value
        End Set
    End Property

    Public Property grp() As String
        Get
            Return Me.grpField
        End Get
        Set(ByVal value As String)
            Me.grpField = value
        End Set
    End Property

    Public Property ven() As String
        Get
            Return Me.venField
        End Get
        Set(ByVal value As String)
            Me.venField = value
        End Set
    End Property

    Public Property lid() As Long
        Get
            Return Me.lidField
        End Get
        Set(ByVal value As Long)
            Me.lidField = value
        End Set
    End Property

    Public Property typ() As String
        Get
            Return Me.typField
        End Get
        Set(ByVal value As String)
            Me.typField = value
        End Set
    End Property

    Public Property bal() As Double
        Get
            Return Me.balField
        End Get
        Set(ByVal value As Double)
            Me.balField = value
        End Set
    End Property

    Public Property cid() As Long
        Get
            Return Me.cidField
        End Get
        Set(ByVal value As Long)
            Me.cidField = value
        End Set
    End Property

    Public Property acc() As String
        Get
            Return Me.accField
        End Get
        Set(ByVal value As String)
            Me.accField = value
        End Set
    End Property

    Public Property pin() As String
        Get
            Return Me.pinField
        End Get
        Set(ByVal value As String)
            Me.pinField = value
        End Set
    End Property

    Public Property job() As String
        Get
            Return Me.jobField
        End Get
        Set(ByVal value As String)
            Me.jobField = value
        End Set
    End Property

    Public Property tx1() As String
        Get
            Return Me.tx1Field
        End Get
        Set(ByVal value As String)
            Me.tx1Field = value
        End Set
    End Property

    Public Property tx2() As String
        Get
            Return Me.tx2Field
        End Get
        Set(ByVal value As String)
            Me.tx2Field = value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter apply no masking or range check, so flg carries exactly the number
    ''' last assigned or read from the XML.
    ''' </summary>
    Public Property flg() As Integer
        Get
            Return Me.flgField
        End Get
        Set(ByVal value As Integer)
            Me.flgField = value
        End Set
    End Property
End Class
''' <summary>Fee report detailing one fee item</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class feeinfo

    ''' <summary>
    ''' feeinfo has no nested members. One instance is one entry of FeeReport.fee. tps and tpl are
    ''' text, while amd, amk, amf and fee are Double, so only the numeric members can fail to parse
    ''' on read.
    ''' </summary>
    Private tpsField As String

    Private tplField As String

    Private amdField As Double

    Private amkField As Double

    Private amfField As Double

    ''' <summary>
    ''' pct is the only Single in feeinfo. When it is combined with the Double members in
    ''' arithmetic, it widens to Double with its Single rounding intact. A pct of 0.1 becomes about
    ''' 0.100000001490116 once widened, which can shift products computed from it.
    ''' </summary>
    Private pctField As Single

    Private feeField As Double

    Public Property tps() As String
        Get
            Return Me.tpsField
        End Get
        Set(ByVal value As String)
            Me.tpsField = value
        End Set
    End Property

    Public Property tpl() As String
        Get
            Return Me.tplField
        End Get
        Set(ByVal value As String)
            Me.tplField = value
        End Set
    End Property

    Public Property amd() As Double
        Get
            Return Me.amdField
        End Get
        Set(ByVal value As Double)
            Me.amdField = value
        End Set
    End Property

    Public Property amk() As Double
        Get
            Return Me.amkField
        End Get
        Set(ByVal value As Double)
            Me.amkField = value
        End Set
    End Property

    Public Property amf() As Double
        Get
            Return Me.amfField
        End Get
        Set(ByVal value As Double)
            Me.amfField = value
        End Set
    End Property

    Public Property pct() As Single
        Get
            Return Me.pctField
        End Get
        Set(ByVal value As Single)
            Me.pctField = value
        End Set
    End Property

    ''' <summary>
    ''' feeinfo.fee is a Double, while FeeReport.fee is a feeinfo array. The element named fee
    ''' therefore holds a number inside a feeinfo element but a list of feeinfo elements inside a
    ''' FeeReport element.
    ''' </summary>
    Public Property fee() As Double
        Get
            Return Me.feeField
        End Get
        Set(ByVal value As Double)
            Me.feeField = value
        End Set
    End Property
End Class

''' <summary>Fee report detailing one fee item or a number of fee items</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class FeeReport

    ''' <summary>
    ''' FeeReport wraps the fee array with header values. sdt and edt are Strings, so no date format
    ''' or order is enforced. Text assigned to them is written out unchanged, and comparing them as
    ''' dates requires parsing them first.
    ''' </summary>
    Private exmField As String

    Private sdtField As String

    Private edtField As String

    ''' <summary>
    ''' tmd, tmk and tmf are stored values, not sums. Nothing here recomputes them from the fee
    ''' array, so a caller that adds, removes or edits fee entries must update them if they are
    ''' meant to match. With two entries whose amd values are 10 and 15, tmd stays whatever was last
    ''' assigned, not 25.
    ''' </summary>
    Private tmdField As Double

    Private tmkField As Double

    Private tmfField As Double

    ''' <summary>
    ''' amr is a Single, while the tm fields beside it are Double. It therefore keeps about seven
    ''' significant digits, the same limit as the Single members of orginfo.
    ''' </summary>
    Private amrField As Single

    ''' <summary>
    ''' nts is not derived from fee.Length. After deserialization it holds whatever number the XML
    ''' carried, so code that loops over fee should use the array's own Length.
    ''' </summary>
    Private ntsField As Integer

    ''' <summary>
    ''' feeField serializes as a wrapper element named fee with one feeinfo child per entry. The fee
    ''' getter returns this array by reference, and a Nothing value writes no wrapper.
    ''' </summary>
    Private feeField() As feeinfo

    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    Public Property sdt() As String
        Get
            Return Me.sdtField
        End Get
        Set(ByVal value As String)
            Me.sdtField = value
        End Set
    End Property

    Public Property edt() As String
        Get
            Return Me.edtField
        End Get
        Set(ByVal value As String)
            Me.edtField = value
        End Set
    End Property

    Public Property tmd() As Double
        Get
            Return Me.tmdField
        End Get
        Set(ByVal value As Double)
            Me.tmdField = value
        End Set
    End Property

    Public Property tmk() As Double
        Get
            Return Me.tmkField
        End Get
        Set(ByVal value As Double)
            Me.tmkField = value
        End Set
    End Property

    Public Property tmf() As Double
        Get
            Return Me.tmfField
        End Get
        Set(ByVal value As Double)
            Me.tmfField = value
        End Set
    End Property

    Public Property amr() As Single
        Get
            Return Me.amrField
        End Get
        Set(ByVal value As Single)
            Me.amrField = value
        End Set
    End Property

    Public Property nts() As Integer
        Get
            Return Me.ntsField
        End Get
        Set(ByVal value As Integer)
            Me.ntsField = value
        End Set
    End Property

    Public Property fee() As feeinfo()
        Get
            Return Me.feeField
        End Get
        Set(ByVal value As feeinfo())
            Me.feeField = value
        End Set
    End Property
End Class

''' <summary>Areportspecifiying a terminal's shop-related details</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class TerminalShop

    ''' <summary>
    ''' TerminalShop holds one shop object rather than an array. trm therefore serializes as a
    ''' single nested element whose children are the shop members. A Nothing trm writes no trm
    ''' element, and reading XML without one leaves trm Nothing.
    ''' </summary>
    Private exmField As String

    Private trmField As shop

    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the same shop instance that is stored, so setting lid or any other
    ''' member through TerminalShop.trm changes this TerminalShop directly. Reading members through
    ''' trm requires trm to be non-Nothing first.
    ''' </summary>
    Public Property trm() As shop
        Get
            Return Me.trmField
        End Get
        Set(ByVal value As shop)
            Me.trmField = value
        End Set
    End Property
End Class

''' <summary>Terminal shop details</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class shop

    ''' <summary>
    ''' shop has the same member names and types as part of Venue: lid Long, org, grp, ven, acc and
    ''' pin String, and flg Integer. The two classes share no base type, though, so copying between
    ''' them has to be done member by member.
    ''' </summary>
    Private lidField As Long

    Private orgField As String

    Private grpField As String

    Private venField As String

    Private accField As String

    Private pinField As String

    Private flgField As Integer

    Public Property lid() As Long
        Get
            Return Me.lidField
        End Get
        Set(ByVal value As Long)
            Me.lidField = value
        End Set
    End Property
    ''' <summary>
    ''' org, grp and ven in shop are each plain Strings. They are not checked against any Community,
    ''' orginfo or Venue object, so nothing here guarantees that they match an existing record.
    ''' </summary>
    Public Property org() As String
        Get
            Return Me.orgField
        End Get
        Set(ByVal value As String)
            Me.orgField = value
        End Set
    End Property

    Public Property grp() As String
        Get
            Return Me.grpField
        End Get
        Set(ByVal value As String)
            Me.grpField = value
        End Set
    End Property

    Public Property ven() As String
        Get
            Return Me.venField
        End Get
        Set(ByVal value As String)
            Me.venField = value
        End Set
    End Property

    Public Property acc() As String
        Get
            Return Me.accField
        End Get
        Set(ByVal value As String)
            Me.accField = value
        End Set
    End Property

    Public Property pin() As String
        Get
            Return Me.pinField
        End Get
        Set(ByVal value As String)
            Me.pinField = value
        End Set
    End Property

    Public Property flg() As Integer
        Get
            Return Me.flgField
        End Get
        Set(ByVal value As Integer)
            Me.flgField = value
        End Set
    End Property
End Class

''' <summary>Aggregated bet information</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class BetReply

    ''' <summary>
    ''' BetReply is flat like Venue but stores its numbers as typed values. rac, cnt, tot and won
    ''' are Integer, dol, amt, bal, stx and wtx are Double, and cid is Long. Several of the same
    ''' names appear in betinfo as Strings, so converting between the two classes needs parsing in
    ''' one direction and formatting in the other.
    ''' </summary>
    Private exmField As String

    Private tidField As String

    Private trkField As String

    ''' <summary>
    ''' Because rac is an Integer here, deserializing an element whose text is not a valid Int32,
    ''' for example an empty rac element, throws. The same name in betinfo and Lineinfo is a String
    ''' and accepts any text.
    ''' </summary>
    Private racField As Integer

    Private dolField As Double

    Private tpsField As String

    Private tplField As String

    Private prmField As String

    Private txtField As String

    Private cntField As Integer

    Private amtField As Double

    Private balField As Double

    ''' <summary>
    ''' dat is text, as it is in betinfo, Lineinfo and dateinfo. No date type or format is applied,
    ''' so sorting or comparing dat values needs parsing with a known format before the comparison
    ''' is meaningful.
    ''' </summary>
    Private datField As String

    Private serField As String

    Private sigField As String

    Private sptField As String

    Private btmField As String

    Private cidField As Long

    ''' <summary>
    ''' tot and won are separate Integers. Nothing here keeps won within tot or relates either one
    ''' to cnt, so each holds only the value assigned to it.
    ''' </summary>
    Private totField As Integer

    Private wonField As Integer

    ''' <summary>
    ''' stx and wtx are Double values that are stored independently of amt and bal. Nothing in
    ''' BetReply computes one from another, so a change to amt leaves them as they were.
    ''' </summary>
    Private stxField As Double

    Private wtxField As Double

    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    Public Property tid() As String
        Get
            Return Me.tidField
        End Get
        Set(ByVal value As String)
            Me.tidField = value
        End Set
    End Property

    Public Property trk() As String
        Get
            Return Me.trkField
        End Get
        Set(ByVal value As String)
            Me.trkField = value
        End Set
    End Property

    Public Property rac() As Integer
        Get
            Return Me.racField
        End Get
        Set(ByVal value As Integer)
            Me.racField = value
        End Set
    End Property

    Public Property dol() As Double
        Get
            Return Me.dolField
        End Get
        Set(ByVal value As Double)
            Me.dolField = value
        End Set
    End Property

    Public Property tps() As String
        Get
            Return Me.tpsField
        End Get
        Set(ByVal value As String)
            Me.tpsField = value
        End Set
    End Property

    Public Property tpl() As String
        Get
            Return Me.tplField
        End Get
        Set(ByVal value As String)
            Me.tplField = value
        End Set
    End Property

    Public Property prm() As String
        Get
            Return Me.prmField
        End Get
        Set(ByVal value As String)
            Me.prmField = value
        End Set
    End Property

    Public Property txt() As String
        Get
            Return Me.txtField
        End Get
        Set(ByVal value As String)
            Me.txtField = value
        End Set
    End Property

    Public Property cnt() As Integer
        Get
            Return Me.cntField
        End Get
        Set(ByVal value As Integer)
            Me.cntField = value
        End Set
    End Property

    Public Property amt() As Double
        Get
            Return Me.amtField
        End Get
        Set(ByVal value As Double)
            Me.amtField = value
        End Set
    End Property

    Public Property bal() As Double
        Get
            Return Me.balField
        End Get
        Set(ByVal value As Double)
            Me.balField = value
        End Set
    End Property

    Public Property dat() As String
        Get
            Return Me.datField
        End Get
        Set(ByVal value As String)
            Me.datField = value
        End Set
    End Property

    Public Property ser() As String
        Get
            Return Me.serField
        End Get
        Set(ByVal value As String)
            Me.serField = value
        End Set
    End Property

    Public Property sig() As String
        Get
            Return Me.sigField
        End Get
        Set(ByVal value As String)
            Me.sigField = value
        End Set
    End Property

    Public Property spt() As String
        Get
            Return Me.sptField
        End Get
        Set(ByVal value As String)
            Me.sptField = value
        End Set
    End Property

    Public Property btm() As String
        Get
            Return Me.btmField
        End Get
        Set(ByVal value As String)
            Me.btmField = value
        End Set
    End Property

    Public Property cid() As Long
        Get
            Return Me.cidField
        End Get
        Set(ByVal value As Long)
            Me.cidField = value
        End Set
    End Property

    Public Property tot() As Integer
        Get
            Return Me.totField
        End Get
        Set(ByVal value As Integer)
            Me.totField = value
        End Set
    End Property

    Public Property won() As Integer
        Get
            Return Me.wonField
        End Get
        Set(ByVal value As Integer)
            Me.wonField = value
        End Set
    End Property

    Public Property stx() As Double
        Get
            Return Me.stxField
        End Get
        Set(ByVal value As Double)
            Me.stxField = value
        End Set
    End Property

    Public Property wtx() As Double
        Get
            Return Me.wtxField
        End Get
        Set(ByVal value As Double)
            Me.wtxField = value
        End Set
    End Property
End Class

''' <summary>Bet inforamtion</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class betinfo

    ''' <summary>
    ''' Every member of betinfo is a String, including amt, pay, rfd, rac and dol. Deserialization
    ''' therefore never fails on number format here. Callers must parse these values themselves,
    ''' choosing the culture and handling Nothing or empty text before any arithmetic.
    ''' </summary>
    Private datField As String

    Private serField As String

    Private tidField As String

    Private trkField As String

    Private racField As String

    Private dolField As String

    Private tpsField As String

    Private tplField As String

    Private prmField As String

    Private txtField As String

    ''' <summary>
    ''' When amt is parsed, the culture matters. Double.Parse on the text 1.5 under a culture that
    ''' uses a comma as the decimal separator treats the dot as a group separator and returns 15.
    ''' Passing CultureInfo.InvariantCulture returns 1.5.
    ''' </summary>
    Private amtField As String

    Private payField As String

    Private rfdField As String

    Private stsField As String

    Public Property dat() As String
        Get
            Return Me.datField
        End Get
        Set(ByVal value As String)
            Me.datField = value
        End Set
    End Property

    Public Property ser() As String
        Get
            Return Me.serField
        End Get
        Set(ByVal value As String)
            Me.serField = value
        End Set
    End Property

    Public Property tid() As String
        Get
            Return Me.tidField
        End Get
        Set(ByVal value As String)
            Me.tidField = value
        End Set
    End Property

    Public Property trk() As String
        Get
            Return Me.trkField
        End Get
        Set(ByVal value As String)
            Me.trkField = value
        End Set
    End Property

    ''' <summary>
    ''' rac here is a String, whereas BetReply.rac is an Integer. Assigning betinfo.rac to
    ''' BetReply.rac needs an explicit conversion, and that conversion fails for empty or
    ''' non-numeric text.
    ''' </summary>
    Public Property rac() As String
        Get
            Return Me.racField
        End Get
        Set(ByVal value As String)
            Me.racField = value
        End Set
    End Property

    Public Property dol() As String
        Get
            Return Me.dolField
        End Get
        Set(ByVal value As String)
            Me.dolField = value
        End Set
    End Property

    Public Property tps() As String
        Get
            Return Me.tpsField
        End Get
        Set(ByVal value As String)
            Me.tpsField = value
        End Set
    End Property

    Public Property tpl() As String
        Get
            Return Me.tplField
        End Get
        Set(ByVal value As String)
            Me.tplField = value
        End Set
    End Property

    Public Property prm() As String
        Get
            Return Me.prmField
        End Get
        Set(ByVal value As String)
            Me.prmField = value
        End Set
    End Property

    Public Property txt() As String
        Get
            Return Me.txtField
        End Get
        Set(ByVal value As String)
            Me.txtField = value
        End Set
    End Property

    Public Property amt() As String
        Get
            Return Me.amtField
        End Get
        Set(ByVal value As String)
            Me.amtField = value
        End Set
    End Property

    Public Property pay() As String
        Get
            Return Me.payField
        End Get
        Set(ByVal value As String)
            Me.payField = value
        End Set
    End Property

    Public Property rfd() As String
        Get
            Return Me.rfdField
        End Get
        Set(ByVal value As String)
            Me.rfdField = value
        End Set
    End Property

    ''' <summary>
    ''' sts is free text like the other betinfo members. Nothing restricts it to particular values,
    ''' so code that branches on it must handle unexpected text.
    ''' </summary>
    Public Property sts() As String
        Get
            Return Me.stsField
        End Get
        Set(ByVal value As String)
            Me.stsField = value
        End Set
    End Property
End Class
''' <summary>Bet list</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class BetList

    ''' <summary>
    ''' BetList pairs header values with a betinfo array. Its lid is a Long, as in Venue and shop.
    ''' sdt and edt are Strings, as in FeeReport, so they carry no enforced date format.
    ''' </summary>
    Private exmField As String

    Private lidField As Long

    Private sdtField As String

    Private edtField As String

    ''' <summary>
    ''' bct is an Integer that is independent of bet.Length. It defaults to 0 and is always written,
    ''' and nothing here updates it when entries are added to or removed from bet.
    ''' </summary>
    Private bctField As Integer

    ''' <summary>
    ''' betField serializes as a wrapper element named bet with one betinfo child per entry. A
    ''' Nothing array writes no wrapper, while an array with no entries still writes an empty bet
    ''' element. The bet getter returns this same array reference.
    ''' </summary>
    Private betField() As betinfo

    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    Public Property lid() As Long
        Get
            Return Me.lidField
        End Get
        Set(ByVal value As Long)
            Me.lidField = value
        End Set
    End Property

    Public Property sdt() As String
        Get
            Return Me.sdtField
        End Get
        Set(ByVal value As String)
            Me.sdtField = value
        End Set
    End Property

    Public Property edt() As String
        Get
            Return Me.edtField
        End Get
        Set(ByVal value As String)
            Me.edtField = value
        End Set
    End Property

    Public Property bct() As Integer
        Get
            Return Me.bctField
        End Get
        Set(ByVal value As Integer)
            Me.bctField = value
        End Set
    End Property

    Public Property bet() As betinfo()
        Get
            Return Me.betField
        End Get
        Set(ByVal value As betinfo())
            Me.betField = value
        End Set
    End Property
End Class

''' <summary>Information relating to a specific date</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class dateinfo

    ''' <summary>
    ''' Because dateinfo wraps one String in a class, each entry of BetDates.dt serializes as a
    ''' dateinfo element with a dat child. The text is not checked as a date, so any string, or
    ''' Nothing, is kept.
    ''' </summary>
    Private datField As String

    Public Property dat() As String
        Get
            Return Me.datField
        End Get
        Set(ByVal value As String)
            Me.datField = value
        End Set
    End Property
End Class

''' <summary>BetDates</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class BetDates

    ''' <summary>
    ''' BetDates mirrors BetList's layout: header values, an Integer dct, and a child array. sid is
    ''' a String here, with no link to any other class's members.
    ''' </summary>
    Private exmField As String

    Private sidField As String

    ''' <summary>
    ''' dct is not derived from dt.Length. It can disagree with the array after a caller edits dt or
    ''' after reading XML that carried a different number.
    ''' </summary>
    Private dctField As Integer

    ''' <summary>
    ''' Given an array of two dateinfo objects, XmlSerializer writes a dt wrapper containing two
    ''' dateinfo elements, each holding its own dat element. A Nothing array writes no dt element,
    ''' and reading XML without one leaves dt Nothing.
    ''' </summary>
    Private dtField() As dateinfo

    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    Public Property sid() As String
        Get
            Return Me.sidField
        End Get
        Set(ByVal value As String)
            Me.sidField = value
        End Set
    End Property

    Public Property dct() As Integer
        Get
            Return Me.dctField
        End Get
        Set(ByVal value As Integer)
            Me.dctField = value
        End Set
    End Property

    Public Property dt() As dateinfo()
        Get
            Return Me.dtField
        End Get
        Set(ByVal value As dateinfo())
            Me.dtField = value
        End Set
    End Property
End Class

''' <summary>Balance being sent from the venue system to the terminal system</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class balance

    ''' <summary>
    ''' balance holds bal as a String, unlike the Double bal in Venue and BetReply, so the value
    ''' passes through this class exactly as text. Formatting a Double into it with the current
    ''' culture can produce a comma decimal such as 12,5, which a reader parsing with the invariant
    ''' culture will not read as 12.5.
    ''' </summary>
    Private exmField As String

    Private balField As String

    Public Property exm() As String
        Get
            Return Me.exmField
        End Get
        Set(ByVal value As String)
            Me.exmField = value
        End Set
    End Property

    Public Property bal() As String
        Get
            Return Me.balField
        End Get
        Set(ByVal value As String)
            Me.balField = value
        End Set
    End Property
End Class

''' <summary>Line detail</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class Lineinfo

    ''' <summary>
    ''' Every member of Lineinfo is a String, including stl and pst, which are Integers in
    ''' Runnerinfo. Moving values between the two classes therefore requires parsing, which fails on
    ''' empty or non-numeric text.
    ''' </summary>
    Private dbcField As String

    Private namField As String

    Private tidField As String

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

    Private stlField As String

    Private brkField As String

    ''' <summary>
    ''' ca1 and by1, ca2 and by2, and fin and fby follow a repeated naming pattern, as do ar1 and
    ''' aw1 through ar4 and aw4. They are all separate fields, so extending any pattern means adding
    ''' a new field and property for each member.
    ''' </summary>
    Private ca1Field As String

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

    Private ar1Field As String

    Private aw1Field As String

    Private ar2Field As String

    Private aw2Field As String

    Private ar3Field As String

    Private aw3Field As String

    Private ar4Field As String

    Private aw4Field As String

    ''' <summary>
    ''' arn is the last String in Lineinfo. Like the others, it is omitted from the XML while
    ''' Nothing and accepts any text on read.
    ''' </summary>
    Private arnField As String

    Public Property dbc() As String
        Get
            Return Me.dbcField
        End Get
        Set(ByVal value As String)
            Me.dbcField = value
        End Set
    End Property

    Public Property nam() As String
        Get
            Return Me.namField
        End Get
        Set(ByVal value As String)
            Me.namField = value
        End Set
    End Property

    Public Property tid() As String
        Get
            Return Me.tidField
        End Get
        Set(ByVal value As String)
            Me.tidField = value
        End Set
    End Property

    Public Property dat() As String
        Get
            Return Me.datField
        End Get
        Set(ByVal value As String)
            Me.datField = value
        End Set
    End Property

    Public Property sig() As String
        Get
            Return Me.sigField
        End Get
        Set(ByVal value As String)
            Me.sigField = value
        End Set
    End Property

    Public Property rac() As String
        Get
            Return Me.racField
        End Get
        Set(ByVal value As String)
            Me.racField = value
        End Set
    End Property

    Public Property grd() As String
        Get
            Return Me.grdField
        End Get
        Set(ByVal value As String)
            Me.grdField = value
        End Set
    End Property

    Public Property dst() As String
        Get
            Return Me.dstField
        End Get
        Set(ByVal value As String)
            Me.dstField = value
        End Set
    End Property

    Public Property prs() As String
        Get
            Return Me.prsField
        End Get
        Set(ByVal value As String)
            Me.prsField = value
        End Set
    End Property

    Public Property clm() As String
        Get
            Return Me.clmField
        End Get
        Set(ByVal value As String)
            Me.clmField = value
        End Set
    End Property

    Public Property wtm() As String
        Get
            Return Me.wtmField
        End Get
        Set(ByVal value As String)
            Me.wtmField = value
        End Set
    End Property

    Public Property gng() As String
        Get
            Return Me.gngField
        End Get
        Set(ByVal value As String)
            Me.gngField = value
        End Set
    End Property

    Public Property srf() As String
        Get
            Return Me.srfField
        End Get
        Set(ByVal value As String)
            Me.srfField = value
        End Set
    End Property

    Public Property wgt() As String
        Get
            Return Me.wgtField
        End Get
        Set(ByVal value As String)
            Me.wgtField = value
        End Set
    End Property

    Public Property pst() As String
        Get
            Return Me.pstField
        End Get
        Set(ByVal value As String)
            Me.pstField = value
        End Set
    End Property

    Public Property stl() As String
        Get
            Return Me.stlField
        End Get
        Set(ByVal value As String)
            Me.stlField = value
        End Set
    End Property

    Public Property brk() As String
        Get
            Return Me.brkField
        End Get
        Set(ByVal value As String)
            Me.brkField = value
        End Set
    End Property

    Public Property ca1() As String
        Get
            Return Me.ca1Field
        End Get
        Set(ByVal value As String)
            Me.ca1Field = value
        End Set
    End Property

    Public Property by1() As String
        Get
            Return Me.by1Field
        End Get
        Set(ByVal value As String)
            Me.by1Field = value
        End Set
    End Property

    Public Property ca2() As String
        Get
            Return Me.ca2Field
        End Get
        Set(ByVal value As String)
            Me.ca2Field = value
        End Set
    End Property

    Public Property by2() As String
        Get
            Return Me.by2Field
        End Get
        Set(ByVal value As String)
            Me.by2Field = value
        End Set
    End Property

    Public Property fin() As String
        Get
            Return Me.finField
        End Get
        Set(ByVal value As String)
            Me.finField = value
        End Set
    End Property

    Public Property fby() As String
        Get
            Return Me.fbyField
        End Get
        Set(ByVal value As String)
            Me.fbyField = value
        End Set
    End Property

    Public Property atm() As String
        Get
            Return Me.atmField
        End Get
        Set(ByVal value As String)
            Me.atmField = value
        End Set
    End Property

    Public Property scr() As String
        Get
            Return Me.scrField
        End Get
        Set(ByVal value As String)
            Me.scrField = value
        End Set
    End Property

    Public Property fav() As String
        Get
            Return Me.favField
        End Get
        Set(ByVal value As String)
            Me.favField = value
        End Set
    End Property

    Public Property odd() As String
        Get
            Return Me.oddField
        End Get
        Set(ByVal value As String)
            Me.oddField = value
        End Set
    End Property

    Public Property com() As String
        Get
            Return Me.comField
        End Get
        Set(ByVal value As String)
            Me.comField = value
        End Set
    End Property

    Public Property jky() As String
        Get
            Return Me.jkyField
        End Get
        Set(ByVal value As String)
            Me.jkyField = value
        End Set
    End Property

    Public Property ar1() As String
        Get
            Return Me.ar1Field
        End Get
        Set(ByVal value As String)
            Me.ar1Field = value
        End Set
    End Property

    Public Property aw1() As String
        Get
            Return Me.aw1Field
        End Get
        Set(ByVal value As String)
            Me.aw1Field = value
        End Set
    End Property

    Public Property ar2() As String
        Get
            Return Me.ar2Field
        End Get
        Set(ByVal value As String)
            Me.ar2Field = value
        End Set
    End Property

    Public Property aw2() As String
        Get
            Return Me.aw2Field
        End Get
        Set(ByVal value As String)
            Me.aw2Field = value
        End Set
    End Property

    Public Property ar3() As String
        Get
            Return Me.ar3Field
        End Get
        Set(ByVal value As String)
            Me.ar3Field = value
        End Set
    End Property

    Public Property aw3() As String
        Get
            Return Me.aw3Field
        End Get
        Set(ByVal value As String)
            Me.aw3Field = value
        End Set
    End Property

    Public Property ar4() As String
        Get
            Return Me.ar4Field
        End Get
        Set(ByVal value As String)
            Me.ar4Field = value
        End Set
    End Property

    Public Property aw4() As String
        Get
            Return Me.aw4Field
        End Get
        Set(ByVal value As String)
            Me.aw4Field = value
        End Set
    End Property

    Public Property arn() As String
        Get
            Return Me.arnField
        End Get
        Set(ByVal value As String)
            Me.arnField = value
        End Set
    End Property
End Class

''' <summary>Runner detail</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/")> _
Public Class Runnerinfo

    ''' <summary>
    ''' Runnerinfo mixes two Integer members, stl and pst, with many String members and ends with an
    ''' Integer nln and a Lineinfo array. Only the Integer members can make deserialization fail on
    ''' bad text.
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

    Private pp1Field As String

    Private pp2Field As String

    Private pp3Field As String

    ''' <summary>
    ''' gds and gd1 through gd3 follow the same numbered pattern as pps and pp1 through pp3. They
    ''' are independent Strings, so no member is computed from the others.
    ''' </summary>
    Private gdsField As String

    Private gd1Field As String

    Private gd2Field As String

    Private gd3Field As String

    ''' <summary>
    ''' The ctk, cyr, cyw, cyp, cys and cye group and the ptk, pyr, pyw, pyp, pys and pye group
    ''' share suffixes but are stored separately. Updating one group never changes the other.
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

    ''' <summary>
    ''' nln is an Integer kept apart from lin. It defaults to 0, is always written, and nothing here
    ''' sets it from lin.Length, so code that iterates lines should rely on the array itself.
    ''' </summary>
    Private nlnField As Integer

    ''' <summary>
    ''' linField serializes as a wrapper element named lin with one Lineinfo child per entry. A
    ''' Nothing array writes no wrapper, and reading XML without one leaves lin Nothing.
    ''' </summary>
    Private linField() As Lineinfo

    Public Property stl() As Integer
        Get
            Return Me.stlField
        End Get
        Set(ByVal value As Integer)
            Me.stlField = value
        End Set
    End Property

    Public Property pst() As Integer
        Get
            Return Me.pstField
        End Get
        Set(ByVal value As Integer)
            Me.pstField = value
        End Set
    End Property

    Public Property nam() As String
        Get
            Return Me.namField
        End Get
        Set(ByVal value As String)
            Me.namField = value
        End Set
    End Property

    Public Property tag() As String
        Get
            Return Me.tagField
        End Get
        Set(ByVal value As String)
            Me.tagField = value
        End Set
    End Property

    Public Property mln() As String
        Get
            Return Me.mlnField
        End Get
        Set(ByVal value As String)
            Me.mlnField = value
        End Set
    End Property

    Public Property dlr() As String
        Get
            Return Me.dlrField
        End Get
        Set(ByVal value As String)
            Me.dlrField = value
        End Set
    End Property

    Public Property jky() As String
        Get
            Return Me.jkyField
        End Get
        Set(ByVal value As String)
            Me.jkyField = value
        End Set
    End Property

    Public Property wgt() As String
        Get
            Return Me.wgtField
        End Get
        Set(ByVal value As String)
            Me.wgtField = value
        End Set
    End Property

    Public Property alw() As String
        Get
            Return Me.alwField
        End Get
        Set(ByVal value As String)
            Me.alwField = value
        End Set
    End Property

    Public Property ken() As String
        Get
            Return Me.kenField
        End Get
        Set(ByVal value As String)
            Me.kenField = value
        End Set
    End Property

    Public Property trn() As String
        Get
            Return Me.trnField
        End Get
        Set(ByVal value As String)
            Me.trnField = value
        End Set
    End Property

    Public Property tst() As String
        Get
            Return Me.tstField
        End Get
        Set(ByVal value As String)
            Me.tstField = value
        End Set
    End Property

    Public Property btm() As String
        Get
            Return Me.btmField
        End Get
        Set(ByVal value As String)
            Me.btmField = value
        End Set
    End Property

    Public Property hgd() As String
        Get
            Return Me.hgdField
        End Get
        Set(ByVal value As String)
            Me.hgdField = value
        End Set
    End Property

    Public Property lgd() As String
        Get
            Return Me.lgdField
        End Get
        Set(ByVal value As String)
            Me.lgdField = value
        End Set
    End Property

    Public Property pps() As String
        Get
            Return Me.ppsField
        End Get
        Set(ByVal value As String)
            Me.ppsField = value
        End Set
    End Property

    Public Property pp1() As String
        Get
            Return Me.pp1Field
        End Get
        Set(ByVal value As String)
            Me.pp1Field = value
        End Set
    End Property

    Public Property pp2() As String
        Get
            Return Me.pp2Field
        End Get
        Set(ByVal value As String)
            Me.pp2Field = value
        End Set
    End Property

    Public Property pp3() As String
        Get
            Return Me.pp3Field
        End Get
        Set(ByVal value As String)
            Me.pp3Field = value
        End Set
    End Property

    Public Property gds() As String
        Get
            Return Me.gdsField
        End Get
        Set(ByVal value As String)
            Me.gdsField = value
        End Set
    End Property

    Public Property gd1() As String
        Get
            Return Me.gd1Field
        End Get
        Set(ByVal value As String)
            Me.gd1Field = value
        End Set
    End Property

    Public Property gd2() As String
        Get
            Return Me.gd2Field
        End Get
        Set(ByVal value As String)
            Me.gd2Field = value
        End Set
    End Property

    Public Property gd3() As String
        Get
            Return Me.gd3Field
        End Get
        Set(ByVal value As String)
            Me.gd3Field = value
        End Set
    End Property

    Public Property ctk() As String
        Get
            Return Me.ctkField
        End Get
        Set(ByVal value As String)
            Me.ctkField = value
        End Set
    End Property

    Public Property cyr() As String
        Get
            Return Me.cyrField
        End Get
        Set(ByVal value As String)
            Me.cyrField = value
        End Set
    End Property

    Public Property cyw() As String
        Get
            Return Me.cywField
        End Get
        Set(ByVal value As String)
            Me.cywField = value
        End Set
    End Property

    Public Property cyp() As String
        Get
            Return Me.cypField
        End Get
        Set(ByVal value As String)
            Me.cypField = value
        End Set
    End Property

    Public Property cys() As String
        Get
            Return Me.cysField
        End Get
        Set(ByVal value As String)
            Me.cysField = value
        End Set
    End Property

    Public Property cye() As String
        Get
            Return Me.cyeField
        End Get
        Set(ByVal value As String)
            Me.cyeField = value
        End Set
    End Property

    Public Property ptk() As String
        Get
            Return Me.ptkField
        End Get
        Set(ByVal value As String)
            Me.ptkField = value
        End Set
    End Property

    Public Property pyr() As String
        Get
            Return Me.pyrField
        End Get
        Set(ByVal value As String)
            Me.pyrField = value
        End Set
    End Property

    Public Property pyw() As String
        Get
            Return Me.pywField
        End Get
        Set(ByVal value As String)
            Me.pywField = value
        End Set
    End Property

    Public Property pyp() As String
        Get
            Return Me.pypField
        End Get
        Set(ByVal value As String)
            Me.pypField = value
        End Set
    End Property

    Public Property pys() As String
        Get
            Return Me.pysField
        End Get
        Set(ByVal value As String)
            Me.pysField = value
        End Set
    End Property

    Public Property pye() As String
        Get
            Return Me.pyeField
        End Get
        Set(ByVal value As String)
            Me.pyeField = value
        End Set
    End Property

    Public Property age() As String
        Get
            Return Me.ageField
        End Get
        Set(ByVal value As String)
            Me.ageField = value
        End Set
    End Property

    Public Property col() As String
        Get
            Return Me.colField
        End Get
        Set(ByVal value As String)
            Me.colField = value
        End Set
    End Property

    Public Property gen() As String
        Get
            Return Me.genField
        End Get
        Set(ByVal value As String)
            Me.genField = value
        End Set
    End Property

    Public Property wlp() As String
        Get
            Return Me.wlpField
        End Get
        Set(ByVal value As String)
            Me.wlpField = value
        End Set
    End Property

    Public Property sir() As String
        Get
            Return Me.sirField
        End Get
        Set(ByVal value As String)
            Me.sirField = value
        End Set
    End Property

    Public Property dam() As String
        Get
            Return Me.damField
        End Get
        Set(ByVal value As String)
            Me.damField = value
        End Set
    End Property

    Public Property dby() As String
        Get
            Return Me.dbyField
        End Get
        Set(ByVal value As String)
            Me.dbyField = value
        End Set
    End Property

    Public Property own() As String
        Get
            Return Me.ownField
        End Get
        Set(ByVal value As String)
            Me.ownField = value
        End Set
    End Property

    Public Property rco() As String
        Get
            Return Me.rcoField
        End Get
        Set(ByVal value As String)
            Me.rcoField = value
        End Set
    End Property

    Public Property slk() As String
        Get
            Return Me.slkField
        End Get
        Set(ByVal value As String)
            Me.slkField = value
        End Set
    End Property

    Public Property nln() As Integer
        Get
            Return Me.nlnField
        End Get
        Set(ByVal value As Integer)
            Me.nlnField = value
        End Set
    End Property

    ''' <summary>
    ''' The lin getter returns the stored Lineinfo array by reference, so editing an entry changes
    ''' this Runnerinfo. Assigning a new array replaces the reference without touching any array a
    ''' caller held before.
    ''' </summary>
    Public Property lin() As Lineinfo()
        Get
            Return Me.linField
        End Get
        Set(ByVal value As Lineinfo())
            Me.linField = value
        End Set
    End Property
End Class

#End Region

End Namespace
