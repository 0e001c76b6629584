Option Strict On
Option Explicit On


Namespace MeldeVik
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class RaceResult
        
        ''' <summary>
        ''' XmlSerializer reads and writes the public properties below, not these private fields, so
        ''' element names come from the property names. The fields are what the Serializable
        ''' attribute's binary serialization stores.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' `nre` is filled from its own element, and nothing here keeps it equal to the length of
        ''' `res`. Code looping over the results cannot assume the two agree.
        ''' </summary>
        Private nreField As Integer
        
        ''' <summary>
        ''' Without XmlArray attributes, `res` maps to a `res` element with one child per item named
        ''' after the item class; for example, two entries arrive as a `res` element holding two
        ''' `raceresultinfo` elements. Renaming raceresultinfo therefore changes the XML this class
        ''' expects.
        ''' </summary>
        Private resField() As raceresultinfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                ' The accessors neither copy nor validate. A Nothing string stays Nothing and is
                ' left out of the XML when the object is written.
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nre() As Integer
            Get
                ' An absent `nre` element leaves 0. Text that is not a valid integer makes the
                ' whole reply fail to deserialize instead of yielding a partial object.
                Return Me.nreField
            End Get
            Set
                Me.nreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property res() As raceresultinfo()
            Get
                ' The getter returns the stored array itself, so editing its elements through this
                ' property changes the object's own data.
                Return Me.resField
            End Get
            Set
                ' When the reply has no `res` element the array stays Nothing. An empty `res`
                ' element yields a zero-length array instead.
                Me.resField = value
            End Set
        End Property
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class raceresultinfo
        
        ''' <summary>
        ''' `srt` and `rac` are the only Integer members of this class. The other fifteen are
        ''' strings kept exactly as the reply sends them, so using any of them as a number means
        ''' parsing it first.
        ''' </summary>
        Private srtField As Integer
        
        ''' <summary>
        ''' `dat` here, like the `dat` arguments of the proxy, is a plain string, and nothing
        ''' converts it to a date.
        ''' </summary>
        Private datField As String
        
        ''' <summary>
        ''' `tid` has the same String type as the `tid` sent to GetRaceResult and GetRaces.
        ''' </summary>
        Private tidField As String
        
        Private racField As Integer
        
        Private sigField As String
        
        Private sptField As String
        
        Private trkField As String
        
        ''' <summary>
        ''' `tps` and `tpl` also appear with the String type in poolsinfo, but the two classes are
        ''' independent and share no code.
        ''' </summary>
        Private tpsField As String
        
        Private tplField As String
        
        Private dolField As String
        
        Private txtField As String
        
        Private namField As String
        
        Private finField As String
        
        Private winField As String
        
        Private plcField As String
        
        Private shwField As String
        
        Private payField As String
        
        '''<remarks/>
        Public Property srt() As Integer
            Get
                ' Element text "007" reads as 7, while an empty `srt` element makes
                ' deserialization throw, since an Integer has no empty value.
                Return Me.srtField
            End Get
            Set
                Me.srtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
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
        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                ' The setter accepts any Integer, including zero or negatives; this class enforces
                ' no range.
                Me.racField = value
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
        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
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
        Public Property tps() As String
            Get
                Return Me.tpsField
            End Get
            Set
                Me.tpsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tpl() As String
            Get
                Return Me.tplField
            End Get
            Set
                Me.tplField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dol() As String
            Get
                Return Me.dolField
            End Get
            Set
                Me.dolField = value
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
        Public Property nam() As String
            Get
                Return Me.namField
            End Get
            Set
                Me.namField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fin() As String
            Get
                Return Me.finField
            End Get
            Set
                Me.finField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property win() As String
            Get
                Return Me.winField
            End Get
            Set
                Me.winField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property plc() As String
            Get
                Return Me.plcField
            End Get
            Set
                Me.plcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property shw() As String
            Get
                Return Me.shwField
            End Get
            Set
                Me.shwField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As String
            Get
                ' `pay` is a String here but a Double in CashFlow. The two share only their name,
                ' and each is read with its own type.
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class RaceResults
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class TransactionsAudit
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Vouchers
        
        ''' <summary>
        ''' Vouchers uses the same layout as RaceResult: a string, a count and an array, each read
        ''' from its own element.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' A reply whose `nov` is 3 while `vcr` holds 2 entries is read without complaint, because
        ''' the class records both values exactly as sent.
        ''' </summary>
        Private novField As Integer
        
        ''' <summary>
        ''' `vcr` items are read as Voucher, the class RequestVoucher and cashOut return singly, so
        ''' a change to Voucher affects both single and listed replies.
        ''' </summary>
        Private vcrField() As Voucher
        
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
        Public Property nov() As Integer
            Get
                Return Me.novField
            End Get
            Set
                Me.novField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vcr() As Voucher()
            Get
                ' Returns the live array rather than a copy.
                Return Me.vcrField
            End Get
            Set
                ' Assigning Nothing makes the serializer omit the `vcr` element entirely when the
                ' object is written.
                Me.vcrField = value
            End Set
        End Property
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class CashFlow
        
        ''' <summary>
        ''' CashFlow has fifteen Double members, each read independently from its own element. No
        ''' member is computed from another here, so any relation between them holds only if the
        ''' service sent the values that way.
        ''' </summary>
        Private amtField As Double
        
        Private difField As Double
        
        Private gamField As Double
        
        Private gpyField As Double
        
        Private payField As Double
        
        Private ppyField As Double
        
        Private prfField As Double
        
        Private ptxField As Double
        
        Private rfdField As Double
        
        Private stxField As Double
        
        Private tamField As Double
        
        Private tpyField As Double
        
        Private vinField As Double
        
        Private votField As Double
        
        Private wtxField As Double
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                ' Doubles are parsed with XmlConvert in invariant culture, so 1234.5 reads the
                ' same on any machine. The texts INF, -INF and NaN are accepted as infinity or
                ' not-a-number.
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dif() As Double
            Get
                Return Me.difField
            End Get
            Set
                Me.difField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property gam() As Double
            Get
                Return Me.gamField
            End Get
            Set
                Me.gamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property gpy() As Double
            Get
                Return Me.gpyField
            End Get
            Set
                Me.gpyField = value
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
        Public Property ppy() As Double
            Get
                Return Me.ppyField
            End Get
            Set
                Me.ppyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prf() As Double
            Get
                Return Me.prfField
            End Get
            Set
                Me.prfField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ptx() As Double
            Get
                Return Me.ptxField
            End Get
            Set
                Me.ptxField = value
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
        Public Property stx() As Double
            Get
                Return Me.stxField
            End Get
            Set
                Me.stxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tam() As Double
            Get
                Return Me.tamField
            End Get
            Set
                ' Values are stored with no rounding, so sums built from them show binary
                ' rounding; for example, 0.1 plus 0.2 gives 0.30000000000000004.
                Me.tamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tpy() As Double
            Get
                Return Me.tpyField
            End Get
            Set
                Me.tpyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vin() As Double
            Get
                Return Me.vinField
            End Get
            Set
                Me.vinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vot() As Double
            Get
                Return Me.votField
            End Get
            Set
                Me.votField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wtx() As Double
            Get
                Return Me.wtxField
            End Get
            Set
                ' Because Double is a value type the serializer always writes it, so a CashFlow
                ' sent back out carries all fifteen elements, with 0 for any member never set.
                Me.wtxField = value
            End Set
        End Property
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class taxInfo
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class DayReport
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class PoolsReport
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class BetsPaidReport
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class BetsReport
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class RaceProgram
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class JobInfo
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class VideoList
        
        ''' <summary>
        ''' VideoList has the same count-plus-array layout as Vouchers and RaceResult. Nothing ties
        ''' `nvid` to the length of `vid`.
        ''' </summary>
        Private exmField As String
        
        Private nvidField As Integer
        
        ''' <summary>
        ''' Each item inside the `vid` element is named `videoinfo` in the XML, after the class.
        ''' </summary>
        Private vidField() As videoinfo
        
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
        Public Property nvid() As Integer
            Get
                Return Me.nvidField
            End Get
            Set
                Me.nvidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vid() As videoinfo()
            Get
                ' When the reply has no `vid` element this returns Nothing, and a For Each over it
                ' throws a NullReferenceException unless it is checked first.
                Return Me.vidField
            End Get
            Set
                Me.vidField = value
            End Set
        End Property
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class videoinfo
        
        ''' <summary>
        ''' `url` is held as plain text, and nothing here checks that it is a well-formed address.
        ''' </summary>
        Private urlField As String
        
        '''<remarks/>
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property
        
    End Class
    

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class poolsinfo
        
        ''' <summary>
        ''' poolsinfo carries only these two strings. Each is omitted from the written XML when it
        ''' is Nothing.
        ''' </summary>
        Private tpsField As String
        
        Private tplField As String
        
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
        Public Property tpl() As String
            Get
                Return Me.tplField
            End Get
            Set
                ' The setter stores the value as given, so an empty string and Nothing stay
                ' distinct: the first is written as an empty element and the second is left out.
                Me.tplField = value
            End Set
        End Property
        
    End Class
    

End Namespace
