' Holds the data that XmlSerializer maps to and from the XML bodies of web service calls, one
' private field behind each public read/write property, with no checks or logic. The types nest
' into trees. EventInfo holds EventRaceInfo items. Races holds raceinfo items, which hold
' runnersinfo items. Tracks and TracksMonitor hold track items, which hold pool and race items.
' grpinfo holds veninfo items. Instances share no state and need no call order, and every value a
' caller assigns is stored exactly as given. Option Strict Off allows implicit narrowing
' conversions and late binding anywhere in this file, so a String compared with an Integer
' compiles and is converted at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MeldeVik
    
    ''' <summary>
    ''' Item type of EventInfo.rac. XmlType puts it in the service's XML namespace, so its child
    ''' elements are matched in that namespace. Serializable also allows runtime binary
    ''' serialization. DebuggerStepThrough makes stepping into an accessor pass over it.
    ''' DesignerCategory("code") keeps the IDE from opening a designer. XmlType sets no TypeName, so
    ''' the class name is the XML type name, and renaming the class changes the item element names
    ''' inside EventInfo.rac.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class EventRaceInfo
        
        ''' <summary>
        ''' Value-type members are written every time, even when 0. A missing element leaves 0 on
        ''' read, so rac = 0 after deserializing can mean an absent element or a sent zero.
        ''' </summary>
        Private racField As Integer
        
        ''' <summary>
        ''' String members keep the element text unparsed. A missing element leaves Nothing and an
        ''' empty element such as &lt;ptm/&gt; gives an empty string, so callers that test only one
        ''' of these miss the other.
        ''' </summary>
        Private ptmField As String
        
        Private prsField As String
        
        Private grdField As String
        
        Private dstField As String
        
        ''' <summary>
        ''' Read as xs:int: "&lt;mxr&gt;12&lt;/mxr&gt;" gives 12, but empty or non-numeric text such
        ''' as "&lt;mxr&gt;&lt;/mxr&gt;" makes Deserialize throw InvalidOperationException, and the
        ''' whole message fails, not just this member.
        ''' </summary>
        Private mxrField As Integer
        
        Private znhField As String
        
        Private znaField As String
        
        Private znbField As String
        
        Private znfField As String
        
        Private se1Field As String
        
        Private se2Field As String
        
        Private se3Field As String
        
        Private se4Field As String
        
        Private rdgField As String
        
        Private rtmField As String
        
        ''' <summary>
        ''' The element text is kept as sent, so comparing or sorting values of this kind compares
        ''' strings: "9" sorts after "10".
        ''' </summary>
        Private rdtField As String
        
        Private sdgField As String
        
        Private stmField As String
        
        Private sdtField As String
        
        ''' <summary>
        ''' Array member. Nothing is omitted on write, and an empty array writes an empty
        ''' &lt;run/&gt; wrapper that reads back as a zero-length array. Each item is written as a
        ''' child element named after its type, EventRunnerinfo.
        ''' </summary>
        Private runField() As EventRunnerinfo
        
        ''' <summary>
        ''' XmlSerializer handles only public members it can both read and write, so making this
        ''' setter non-public would drop rac from the XML without any error.
        ''' </summary>
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
        
        Public Property ptm() As String
            Get
                Return Me.ptmField
            End Get
            Set
                Me.ptmField = value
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
        
        Public Property mxr() As Integer
            Get
                Return Me.mxrField
            End Get
            Set
                Me.mxrField = value
            End Set
        End Property
        
        Public Property znh() As String
            Get
                Return Me.znhField
            End Get
            Set
                Me.znhField = value
            End Set
        End Property
        
        Public Property zna() As String
            Get
                Return Me.znaField
            End Get
            Set
                Me.znaField = value
            End Set
        End Property
        
        Public Property znb() As String
            Get
                Return Me.znbField
            End Get
            Set
                Me.znbField = value
            End Set
        End Property
        
        Public Property znf() As String
            Get
                Return Me.znfField
            End Get
            Set
                Me.znfField = value
            End Set
        End Property
        
        ''' <summary>
        ''' se1 to se4 are separate members, not an array, so each has its own fixed element name. A
        ''' fifth value needs a new field and property, because an unknown element such as se5 is
        ''' skipped on read and never reaches this object.
        ''' </summary>
        Public Property se1() As String
            Get
                Return Me.se1Field
            End Get
            Set
                Me.se1Field = value
            End Set
        End Property
        
        Public Property se2() As String
            Get
                Return Me.se2Field
            End Get
            Set
                Me.se2Field = value
            End Set
        End Property
        
        Public Property se3() As String
            Get
                Return Me.se3Field
            End Get
            Set
                Me.se3Field = value
            End Set
        End Property
        
        Public Property se4() As String
            Get
                Return Me.se4Field
            End Get
            Set
                Me.se4Field = value
            End Set
        End Property
        
        Public Property rdg() As String
            Get
                Return Me.rdgField
            End Get
            Set
                Me.rdgField = value
            End Set
        End Property
        
        Public Property rtm() As String
            Get
                Return Me.rtmField
            End Get
            Set
                Me.rtmField = value
            End Set
        End Property
        
        Public Property rdt() As String
            Get
                Return Me.rdtField
            End Get
            Set
                Me.rdtField = value
            End Set
        End Property
        
        Public Property sdg() As String
            Get
                Return Me.sdgField
            End Get
            Set
                Me.sdgField = value
            End Set
        End Property
        
        Public Property stm() As String
            Get
                Return Me.stmField
            End Get
            Set
                Me.stmField = value
            End Set
        End Property
        
        Public Property sdt() As String
            Get
                Return Me.sdtField
            End Get
            Set
                Me.sdtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, not a copy, so changing an element through
        ''' it changes this object's data, and so does changing the array that was passed to the
        ''' setter.
        ''' </summary>
        Public Property run() As EventRunnerinfo()
            Get
                Return Me.runField
            End Get
            Set
                Me.runField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Outer type of one event tree. rac holds EventRaceInfo items, and each of those holds its own
    ''' run array, so a runner is reached as info.rac(i).run(j), with a Nothing check needed at each
    ''' level.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class EventInfo
        
        Private exmField As String
        
        Private tidField As String
        
        Private trkField As String
        
        Private natField As String
        
        Private datField As String
        
        Private sigField As String
        
        Private sptField As String
        
        ''' <summary>
        ''' nrs, rcs and rce are plain Integers with no link to rac. If the message says nrs is 8
        ''' but carries seven race elements, rac.Length is 7, so loops should use the array length.
        ''' </summary>
        Private nrsField As Integer
        
        Private rcsField As Integer
        
        Private rceField As Integer
        
        ''' <summary>
        ''' The element name rac carries nested items here but a number in EventRaceInfo.rac. The
        ''' two never clash because each class maps its own members.
        ''' </summary>
        Private racField() As EventRaceInfo
        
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
        
        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property
        
        Public Property nrs() As Integer
            Get
                Return Me.nrsField
            End Get
            Set
                Me.nrsField = value
            End Set
        End Property
        
        Public Property rcs() As Integer
            Get
                Return Me.rcsField
            End Get
            Set
                Me.rcsField = value
            End Set
        End Property
        
        Public Property rce() As Integer
            Get
                Return Me.rceField
            End Get
            Set
                Me.rceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing makes the serializer omit the rac element entirely, which is not the
        ''' same XML as an empty array.
        ''' </summary>
        Public Property rac() As EventRaceInfo()
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of Runners.run. Its members match runnersinfo exactly, but the two are unrelated
    ''' types with different XML type names. One cannot be assigned where the other is expected, so
    ''' copying between them is member by member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class racrunnersinfo
        
        ''' <summary>
        ''' stl and pst are both Integers, so both are always written, and a message that omits one
        ''' leaves 0 with no error.
        ''' </summary>
        Private stlField As Integer
        
        Private pstField As Integer
        
        Private namField As String
        
        Private imgField As String
        
        Private jkyField As String
        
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
        
        Public Property img() As String
            Get
                Return Me.imgField
            End Get
            Set
                Me.imgField = value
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
    End Class
    
    ''' <summary>
    ''' Outer type holding one race's runners. Each racrunnersinfo item appears under &lt;run&gt; as
    ''' a &lt;racrunnersinfo&gt; element. Renaming either the property or the item class changes
    ''' that XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class Runners
        
        Private exmField As String
        
        Private tidField As String
        
        Private racField As Integer
        
        ''' <summary>
        ''' nrn is carried next to run but nothing here sets it from run.Length or checks it against
        ''' it, so the two can differ after a read or a manual edit.
        ''' </summary>
        Private nrnField As Integer
        
        Private runField() As racrunnersinfo
        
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
        
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
        
        Public Property nrn() As Integer
            Get
                Return Me.nrnField
            End Get
            Set
                Me.nrnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Items keep the order they had in the XML, so an index into run follows the message
        ''' order, not any field value such as stl or pst.
        ''' </summary>
        Public Property run() As racrunnersinfo()
            Get
                Return Me.runField
            End Get
            Set
                Me.runField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of raceinfo.ent. It is a twin of racrunnersinfo, but items are written as
    ''' &lt;runnersinfo&gt; elements, so the two twins cannot be swapped without changing the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class runnersinfo
        
        Private stlField As Integer
        
        Private pstField As Integer
        
        Private namField As String
        
        Private imgField As String
        
        Private jkyField As String
        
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
        
        Public Property img() As String
            Get
                Return Me.imgField
            End Get
            Set
                Me.imgField = value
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
    End Class
    
    ''' <summary>
    ''' Item type of Races.rac. It is the widest record here: mostly String members plus a few
    ''' Integers, with the ent array of runnersinfo last, so ent is written after all the scalar
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class raceinfo
        
        Private tidField As String
        
        Private trkField As String
        
        Private datField As String
        
        Private sigField As String
        
        ''' <summary>
        ''' rac is an Integer here but a String in racePoolinfo. Matching the two needs a
        ''' conversion, and under Option Strict Off, 7 = "7" compiles and is True, while a value
        ''' such as "x" throws InvalidCastException at run time.
        ''' </summary>
        Private racField As Integer
        
        Private dstField As String
        
        Private ptmField As String
        
        Private mxrField As Integer
        
        ''' <summary>
        ''' run is a String here, not an array as in EventRaceInfo, so for this type the run element
        ''' is expected to hold text.
        ''' </summary>
        Private runField As String
        
        Private scrField As String
        
        Private znhField As String
        
        Private znaField As String
        
        Private znbField As String
        
        Private znfField As String
        
        Private plsField As String
        
        Private pllField As String
        
        Private pmuField As String
        
        Private pmbField As String
        
        Private lgsField As String
        
        ''' <summary>
        ''' rof is read as xs:int, so an empty rof element makes the whole Races message fail to
        ''' deserialize.
        ''' </summary>
        Private rofField As Integer
        
        Private oddField As String
        
        ''' <summary>
        ''' nrn sits beside ent with no code keeping them equal; for example, ent may be Nothing
        ''' while nrn is 5.
        ''' </summary>
        Private nrnField As Integer
        
        Private entField() As runnersinfo
        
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
        
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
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
        
        Public Property ptm() As String
            Get
                Return Me.ptmField
            End Get
            Set
                Me.ptmField = value
            End Set
        End Property
        
        Public Property mxr() As Integer
            Get
                Return Me.mxrField
            End Get
            Set
                Me.mxrField = value
            End Set
        End Property
        
        Public Property run() As String
            Get
                Return Me.runField
            End Get
            Set
                Me.runField = value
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
        
        Public Property znh() As String
            Get
                Return Me.znhField
            End Get
            Set
                Me.znhField = value
            End Set
        End Property
        
        Public Property zna() As String
            Get
                Return Me.znaField
            End Get
            Set
                Me.znaField = value
            End Set
        End Property
        
        Public Property znb() As String
            Get
                Return Me.znbField
            End Get
            Set
                Me.znbField = value
            End Set
        End Property
        
        Public Property znf() As String
            Get
                Return Me.znfField
            End Get
            Set
                Me.znfField = value
            End Set
        End Property
        
        Public Property pls() As String
            Get
                Return Me.plsField
            End Get
            Set
                Me.plsField = value
            End Set
        End Property
        
        Public Property pll() As String
            Get
                Return Me.pllField
            End Get
            Set
                Me.pllField = value
            End Set
        End Property
        
        Public Property pmu() As String
            Get
                Return Me.pmuField
            End Get
            Set
                Me.pmuField = value
            End Set
        End Property
        
        Public Property pmb() As String
            Get
                Return Me.pmbField
            End Get
            Set
                Me.pmbField = value
            End Set
        End Property
        
        Public Property lgs() As String
            Get
                Return Me.lgsField
            End Get
            Set
                Me.lgsField = value
            End Set
        End Property
        
        Public Property rof() As Integer
            Get
                Return Me.rofField
            End Get
            Set
                Me.rofField = value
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
        
        Public Property nrn() As Integer
            Get
                Return Me.nrnField
            End Get
            Set
                Me.nrnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored array reference, so sorting or editing ent in place changes this
        ''' raceinfo.
        ''' </summary>
        Public Property ent() As runnersinfo()
            Get
                Return Me.entField
            End Get
            Set
                Me.entField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Outer type of the races tree. A runner name is reached as races.rac(i).ent(j).nam, and rac,
    ''' ent and nam can each be Nothing when the message left them out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class Races
        
        Private exmField As String
        
        ''' <summary>
        ''' nrs is kept as sent and is not recomputed from rac, so it may not equal rac.Length.
        ''' </summary>
        Private nrsField As Integer
        
        Private racField() As raceinfo
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property nrs() As Integer
            Get
                Return Me.nrsField
            End Get
            Set
                Me.nrsField = value
            End Set
        End Property
        
        Public Property rac() As raceinfo()
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of RacesPools.rac. Unlike the other rac members, rac here is a String, so text
    ''' such as "3A" is accepted as sent, where an Integer rac would make the read fail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class racePoolinfo
        
        Private tidField As String
        
        Private racField As String
        
        Private plsField As String
        
        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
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
        
        Public Property pls() As String
            Get
                Return Me.plsField
            End Get
            Set
                Me.plsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same outer members as Races, but items are racePoolinfo, written as &lt;racePoolinfo&gt;
    ''' inside &lt;rac&gt;. A Races message cannot be read into this type without losing its items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class RacesPools
        
        Private exmField As String
        
        Private nrsField As Integer
        
        Private racField() As racePoolinfo
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property nrs() As Integer
            Get
                Return Me.nrsField
            End Get
            Set
                Me.nrsField = value
            End Set
        End Property
        
        Public Property rac() As racePoolinfo()
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of tracksinfo.ptd. poolMonitorInfo has the same two members but is a separate XML
    ''' type, so the two arrays are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class poolinfo
        
        ''' <summary>
        ''' rac is an Integer, so a message whose pool element gives a non-numeric rac fails to
        ''' deserialize.
        ''' </summary>
        Private racField As Integer
        
        Private txtField As String
        
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
        
        Public Property txt() As String
            Get
                Return Me.txtField
            End Get
            Set
                Me.txtField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of Tracks.trk, with the ptd array of poolinfo as its last member, so ptd is
    ''' written after all the scalar values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class tracksinfo
        
        ''' <summary>
        ''' tdx and the Integer members after it are always written. On read, any of them that is
        ''' missing stays 0, so 0 cannot show that a value was absent.
        ''' </summary>
        Private tdxField As Integer
        
        Private tidField As String
        
        Private datField As String
        
        Private sigField As String
        
        Private trkField As String
        
        Private natField As String
        
        Private sptField As String
        
        Private nrsField As Integer
        
        Private rcsField As Integer
        
        Private rceField As Integer
        
        ''' <summary>
        ''' crc, res, mtp, stp and dun are independent Integers with no range checks, so negative or
        ''' out-of-order values pass through unchanged.
        ''' </summary>
        Private crcField As Integer
        
        Private resField As Integer
        
        Private mtpField As Integer
        
        Private stpField As Integer
        
        Private dunField As Integer
        
        Private oddField As String
        
        ''' <summary>
        ''' ptd is Nothing when the element is absent and a zero-length array when it is present but
        ''' empty, so both cases need handling before indexing.
        ''' </summary>
        Private ptdField() As poolinfo
        
        Public Property tdx() As Integer
            Get
                Return Me.tdxField
            End Get
            Set
                Me.tdxField = value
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
        
        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property
        
        Public Property nrs() As Integer
            Get
                Return Me.nrsField
            End Get
            Set
                Me.nrsField = value
            End Set
        End Property
        
        Public Property rcs() As Integer
            Get
                Return Me.rcsField
            End Get
            Set
                Me.rcsField = value
            End Set
        End Property
        
        Public Property rce() As Integer
            Get
                Return Me.rceField
            End Get
            Set
                Me.rceField = value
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
        
        Public Property res() As Integer
            Get
                Return Me.resField
            End Get
            Set
                Me.resField = value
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
        
        Public Property stp() As Integer
            Get
                Return Me.stpField
            End Get
            Set
                Me.stpField = value
            End Set
        End Property
        
        Public Property dun() As Integer
            Get
                Return Me.dunField
            End Get
            Set
                Me.dunField = value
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
        
        Public Property ptd() As poolinfo()
            Get
                Return Me.ptdField
            End Get
            Set
                Me.ptdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Outer type of the track list. bal is a String here but a Double in veninfo. Text such as
    ''' "1,250.00" is kept as is here, while the same text in a veninfo would make the read throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class Tracks
        
        Private exmField As String
        
        Private balField As String
        
        Private jobField As String
        
        Private tx1Field As String
        
        Private tx2Field As String
        
        ''' <summary>
        ''' nts is not derived from trk, so a caller that uses it as a loop bound can run past the
        ''' end of trk when the two differ.
        ''' </summary>
        Private ntsField As Integer
        
        ''' <summary>
        ''' trk holds tracksinfo items here, while tracksinfo.trk is a String. The same element name
        ''' has nested content at this level and text one level down.
        ''' </summary>
        Private trkField() As tracksinfo
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property bal() As String
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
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
        
        Public Property nts() As Integer
            Get
                Return Me.ntsField
            End Get
            Set
                Me.ntsField = value
            End Set
        End Property
        
        Public Property trk() As tracksinfo()
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of tracksMonitorinfo.rac. rac is an Integer here, unlike racePoolinfo where the
    ''' same element is kept as text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class raceMonitorInfo
        
        Private racField As Integer
        
        Private plsField As String
        
        Private pllField As String
        
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
        
        Public Property pls() As String
            Get
                Return Me.plsField
            End Get
            Set
                Me.plsField = value
            End Set
        End Property
        
        Public Property pll() As String
            Get
                Return Me.pllField
            End Get
            Set
                Me.pllField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of tracksMonitorinfo.ptd, the twin of poolinfo. Items are written as
    ''' &lt;poolMonitorInfo&gt; elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class poolMonitorInfo
        
        Private racField As Integer
        
        Private txtField As String
        
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
        
        Public Property txt() As String
            Get
                Return Me.txtField
            End Get
            Set
                Me.txtField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same members in the same order as tracksinfo, plus a trailing rac array of raceMonitorInfo,
    ''' so rac is written after ptd. Moving the field would change the element order that is
    ''' written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class tracksMonitorinfo
        
        Private tdxField As Integer
        
        Private tidField As String
        
        Private datField As String
        
        Private sigField As String
        
        Private trkField As String
        
        Private natField As String
        
        Private sptField As String
        
        Private nrsField As Integer
        
        Private rcsField As Integer
        
        Private rceField As Integer
        
        Private crcField As Integer
        
        Private resField As Integer
        
        Private mtpField As Integer
        
        Private stpField As Integer
        
        Private dunField As Integer
        
        Private oddField As String
        
        Private ptdField() As poolMonitorInfo
        
        ''' <summary>
        ''' racField is Nothing unless the message has a rac element. A tracksinfo built from the
        ''' same data has no place to keep it, so converting to tracksinfo loses these items.
        ''' </summary>
        Private racField() As raceMonitorInfo
        
        Public Property tdx() As Integer
            Get
                Return Me.tdxField
            End Get
            Set
                Me.tdxField = value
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
        
        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property
        
        Public Property nrs() As Integer
            Get
                Return Me.nrsField
            End Get
            Set
                Me.nrsField = value
            End Set
        End Property
        
        Public Property rcs() As Integer
            Get
                Return Me.rcsField
            End Get
            Set
                Me.rcsField = value
            End Set
        End Property
        
        Public Property rce() As Integer
            Get
                Return Me.rceField
            End Get
            Set
                Me.rceField = value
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
        
        Public Property res() As Integer
            Get
                Return Me.resField
            End Get
            Set
                Me.resField = value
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
        
        Public Property stp() As Integer
            Get
                Return Me.stpField
            End Get
            Set
                Me.stpField = value
            End Set
        End Property
        
        Public Property dun() As Integer
            Get
                Return Me.dunField
            End Get
            Set
                Me.dunField = value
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
        
        Public Property ptd() As poolMonitorInfo()
            Get
                Return Me.ptdField
            End Get
            Set
                Me.ptdField = value
            End Set
        End Property
        
        Public Property rac() As raceMonitorInfo()
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Outer type matching Tracks member for member, except that trk holds tracksMonitorinfo items.
    ''' A Tracks instance cannot be used where a TracksMonitor is expected; converting one to the
    ''' other means copying each member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class TracksMonitor
        
        Private exmField As String
        
        Private balField As String
        
        Private jobField As String
        
        Private tx1Field As String
        
        Private tx2Field As String
        
        Private ntsField As Integer
        
        Private trkField() As tracksMonitorinfo
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        Public Property bal() As String
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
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
        
        Public Property nts() As Integer
            Get
                Return Me.ntsField
            End Get
            Set
                Me.ntsField = value
            End Set
        End Property
        
        Public Property trk() As tracksMonitorinfo()
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of FilePath.rn. It holds pst and nam, the same names as two of FilePath's own
    ''' members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class runInfo
        
        Private pstField As Integer
        
        Private namField As String
        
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
    End Class
    
    ''' <summary>
    ''' Flat record with its own pst and nam plus an rn array of runInfo items that also have pst
    ''' and nam. Nothing copies or compares values between the two levels.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class FilePath
        
        Private exmField As String
        
        Private trkField As String
        
        Private natField As String
        
        Private tidField As String
        
        Private tcdField As String
        
        Private datField As String
        
        ''' <summary>
        ''' yer and dat are separate Strings, so nothing here keeps them consistent with each other.
        ''' </summary>
        Private yerField As String
        
        Private sigField As String
        
        Private sptField As String
        
        ''' <summary>
        ''' rac and pst are Integers, so both appear in every serialized FilePath even when never
        ''' set, with the value 0.
        ''' </summary>
        Private racField As Integer
        
        Private pstField As Integer
        
        Private namField As String
        
        Private pthField As String
        
        Private srcField As String
        
        ''' <summary>
        ''' rn is an array field. On read it is rebuilt from the &lt;rn&gt; wrapper, so items keep
        ''' message order and an empty wrapper gives a zero-length array.
        ''' </summary>
        Private rnField() As runInfo
        
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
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
        
        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property
        
        Public Property tcd() As String
            Get
                Return Me.tcdField
            End Get
            Set
                Me.tcdField = value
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
        
        Public Property yer() As String
            Get
                Return Me.yerField
            End Get
            Set
                Me.yerField = value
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
        
        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property
        
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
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
        
        Public Property pth() As String
            Get
                Return Me.pthField
            End Get
            Set
                Me.pthField = value
            End Set
        End Property
        
        Public Property src() As String
            Get
                Return Me.srcField
            End Get
            Set
                Me.srcField = value
            End Set
        End Property
        
        Public Property rn() As runInfo()
            Get
                Return Me.rnField
            End Get
            Set
                Me.rnField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Seven String members and no arrays. Members left as Nothing are omitted on write, so a new
    ''' AxsCtl serializes to an element with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class AxsCtl
        
        Private exmField As String
        
        Private datField As String
        
        Private repField As String
        
        Private tvcField As String
        
        Private hlpField As String
        
        Private totField As String
        
        Private pdfField As String
        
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
    End Class
    
    ''' <summary>
    ''' Outer type holding veninfo items in ven. nvn is stored beside ven without being checked
    ''' against ven.Length.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class grpinfo
        
        Private orgField As String
        
        Private grpField As String
        
        Private pwdField As String
        
        Private nvnField As Integer
        
        Private venField() As veninfo
        
        ''' <summary>
        ''' Single keeps about seven significant digits, so a value outside that precision is
        ''' rounded on read: 16777217 becomes 16777216. exx and sxx therefore cannot carry large
        ''' whole numbers exactly.
        ''' </summary>
        Private exxField As Single
        
        Private sxxField As Single
        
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
        ''' Returns the stored array, so adding a venue means assigning a new, longer array;
        ''' changing ven does not update nvn.
        ''' </summary>
        Public Property ven() As veninfo()
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property
        
        Public Property exx() As Single
            Get
                Return Me.exxField
            End Get
            Set
                Me.exxField = value
            End Set
        End Property
        
        Public Property sxx() As Single
            Get
                Return Me.sxxField
            End Get
            Set
                Me.sxxField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Item type of grpinfo.ven. org and grp repeat the parent's members of the same names, and
    ''' nothing here requires them to match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class veninfo
        
        Private orgField As String
        
        Private grpField As String
        
        Private venField As String
        
        ''' <summary>
        ''' lid and cid are Long, so text such as "3000000000", which is too large for an Integer,
        ''' reads without error, while text that is not a whole number still makes the read throw.
        ''' </summary>
        Private lidField As Long
        
        Private typField As String
        
        ''' <summary>
        ''' bal is a Double, read and written in the culture-independent XML number format.
        ''' "1250.50" parses but "1,250.50" fails. Values such as 0.1 are not exact in binary, so
        ''' sums of bal can be off by tiny fractions.
        ''' </summary>
        Private balField As Double
        
        Private cidField As Long
        
        Private accField As String
        
        Private pinField As String
        
        Private jobField As String
        
        Private tx1Field As String
        
        Private tx2Field As String
        
        ''' <summary>
        ''' flg is a plain Integer with no named values here, and any value the caller assigns is
        ''' stored and written unchanged.
        ''' </summary>
        Private flgField As Integer
        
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
End Namespace
