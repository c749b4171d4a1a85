' Plain data holders that XmlSerializer writes to and builds from XML elements in the
' "/com/sw/view/read/common/" type namespace, one class per record shape. Each class keeps private
' backing fields behind public properties, and the serializer works only through those properties,
' naming each element after its property. Every nullable value-type property is paired with an
' XmlIgnore Boolean named after it plus "Specified". On write the serializer emits the element
' only when that flag is True, and on read it sets the flag when the element appears. The
' accessors only store and return, so nothing keeps a value and its flag in agreement: code that
' fills an object to send must set both, and code reading a received object should check the flag
' before trusting a Nothing. No class refers to another, and same-named properties in different
' classes hold separate values.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa
    
    '''<remarks/>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/")>  _
    Public Class VmtInboundTypesVo1SDO
        
        ''' <summary>
        ''' Backing store for IbtId. XmlSerializer sees only public properties, so renaming this
        ''' private field leaves the XML unchanged, while renaming IbtId changes the element name
        ''' both sides must match. The class relies on its implicit parameterless constructor, which
        ''' the serializer needs in order to create instances when reading.
        ''' </summary>
        Private ibtIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Starts False on a new instance, so an object built in code omits the IbtId element until
        ''' the caller also sets IbtIdSpecified to True, even when IbtId already holds a number.
        ''' </summary>
        Private ibtIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' String members have no Specified partner. With IsNullable set, a Nothing here is still
        ''' written, as an empty element marked xsi:nil true, rather than being left out.
        ''' </summary>
        Private ibtCodeField As String
        
        Private ibtDescriptionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IbtId() As System.Nullable(Of Long)
            Get
                ' After deserialization this returns Nothing both when the IbtId element was
                ' missing and when it arrived as nil. IbtIdSpecified shows whether the element was
                ' there.
                Return Me.ibtIdField
            End Get
            Set
                ' Setting a value does not touch IbtIdSpecified. For example, IbtId = 5 with the
                ' flag left False serializes with no IbtId element, so the 5 never reaches the
                ' other side.
                Me.ibtIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IbtIdSpecified() As Boolean
            Get
                ' Write cases traced: with the flag False there is no element; with the flag True
                ' and IbtId Nothing, an IbtId element marked nil is written; with the flag True
                ' and IbtId 5, an IbtId element with text 5 is written.
                Return Me.ibtIdFieldSpecified
            End Get
            Set
                ' XmlSerializer calls this setter with True when it reads an IbtId element, which
                ' is how a received object records presence. XmlIgnore keeps the flag itself out
                ' of the XML.
                Me.ibtIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IbtCode() As String
            Get
                ' Returns the text exactly as read or assigned. An empty string and Nothing differ
                ' on the wire: the first becomes an empty element without nil, the second a nil
                ' element.
                Return Me.ibtCodeField
            End Get
            Set
                Me.ibtCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IbtDescription() As String
            Get
                Return Me.ibtDescriptionField
            End Get
            Set
                ' Stored without trimming or length checks, so the serializer writes whatever the
                ' caller assigns.
                Me.ibtDescriptionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VmtProvidersVo1SDO
        
        ''' <summary>
        ''' Backing store for PrvId, the only value-type member of this class, so PrvIdSpecified is
        ''' its single presence flag. PrvUid, PrvName, PrvState and CitName are written on every
        ''' serialization, as nil when Nothing.
        ''' </summary>
        Private prvIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' False by default, like every Specified field here. Copying a provider into a new
        ''' instance must copy this flag together with PrvId, or the id is dropped from the output.
        ''' </summary>
        Private prvIdFieldSpecified As Boolean
        
        Private prvUidField As String
        
        Private prvNameField As String
        
        Private prvStateField As String
        
        ''' <summary>
        ''' Holds its own value. It is not linked to VobOutboundOrdersVo1SDO.CitName, and nothing
        ''' here copies between the two.
        ''' </summary>
        Private citNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PrvId() As System.Nullable(Of Long)
            Get
                Return Me.prvIdField
            End Get
            Set
                ' Example: PrvId = 12 with PrvIdSpecified = True gives a PrvId element with text
                ' 12. Leaving the flag False drops that element, while PrvName and the other
                ' strings are still written.
                Me.prvIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PrvIdSpecified() As Boolean
            Get
                Return Me.prvIdFieldSpecified
            End Get
            Set
                ' Set to True by XmlSerializer when it reads a PrvId element. A provider received
                ' without that element keeps PrvId as Nothing and this flag as False.
                Me.prvIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PrvUid() As String
            Get
                ' PrvUid is held as plain text, with no format check; any string is kept and sent
                ' unchanged.
                Return Me.prvUidField
            End Get
            Set
                Me.prvUidField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PrvName() As String
            Get
                Return Me.prvNameField
            End Get
            Set
                Me.prvNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PrvState() As String
            Get
                Return Me.prvStateField
            End Get
            Set
                ' PrvState is a free string. No set of allowed values is enforced by this class.
                Me.prvStateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CitName() As String
            Get
                Return Me.citNameField
            End Get
            Set
                Me.citNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VibInboundOrdersVo1SDO
        
        ''' <summary>
        ''' Unlike the other ...Id members of this class, IboId is a String. It therefore has no
        ''' Specified partner, and a Nothing IboId is sent as a nil element instead of being
        ''' omitted.
        ''' </summary>
        Private iboIdField As String
        
        ''' <summary>
        ''' First of thirteen nullable value members in this class, each followed by its own
        ''' Specified flag. All thirteen flags start False, so a caller filling an order to send
        ''' must set every flag it wants emitted.
        ''' </summary>
        Private iboOwnerIdField As System.Nullable(Of Long)
        
        Private iboOwnerIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' IboDepotId and IboOwnerId have separate flags. Setting one does not affect the other, so
        ''' an owner can be sent without a depot and the reverse.
        ''' </summary>
        Private iboDepotIdField As System.Nullable(Of Long)
        
        Private iboDepotIdFieldSpecified As Boolean
        
        Private iboOrderField As String
        
        Private iboOrder2Field As String
        
        Private iboPurchaseOrderField As String
        
        Private iboInvoiceField As String
        
        ''' <summary>
        ''' A Date is written as an xs:dateTime that includes the time of day, so a value with no
        ''' time part goes out with a midnight time. The Date's Kind also decides whether an offset
        ''' or zone marker is added.
        ''' </summary>
        Private iboOrderDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Must be True for IboOrderDate to appear in the output. A caller that only assigns the
        ''' date sends an order without it.
        ''' </summary>
        Private iboOrderDateFieldSpecified As Boolean
        
        Private iboProviderIdField As System.Nullable(Of Long)
        
        Private iboProviderIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Held independently of VmtProvidersVo1SDO.PrvName. Agreement between this name and
        ''' IboProviderId is not checked here.
        ''' </summary>
        Private prvNameField As String
        
        ''' <summary>
        ''' IbtDescription is not looked up from IboInboundtypeId. The two can disagree if a caller
        ''' fills them from different sources.
        ''' </summary>
        Private iboInboundtypeIdField As System.Nullable(Of Long)
        
        Private iboInboundtypeIdFieldSpecified As Boolean
        
        Private ibtDescriptionField As String
        
        ''' <summary>
        ''' Independent of IboOrderDate. No order between the two dates is checked.
        ''' </summary>
        Private iboServiceDateField As System.Nullable(Of Date)
        
        Private iboServiceDateFieldSpecified As Boolean
        
        Private iboNoteField As String
        
        ''' <summary>
        ''' IboState and IosDescription are separate strings; changing one never updates the other.
        ''' </summary>
        Private iboStateField As String
        
        Private iosDescriptionField As String
        
        ''' <summary>
        ''' IboCreatedBy, IboCreatedOn, IboModifiedBy and IboModifiedOn are not stamped
        ''' automatically. They hold only what the caller or the received XML put there.
        ''' </summary>
        Private iboCreatedByField As String
        
        Private iboCreatedOnField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Stays False unless set, which drops IboCreatedOn from the XML even when a date was
        ''' assigned.
        ''' </summary>
        Private iboCreatedOnFieldSpecified As Boolean
        
        Private iboModifiedByField As String
        
        Private iboModifiedOnField As System.Nullable(Of Date)
        
        Private iboModifiedOnFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal keeps fractional digits exactly, so a value such as 0.1 survives serialization
        ''' without the binary rounding a Double would add.
        ''' </summary>
        Private iboQtyField As System.Nullable(Of Decimal)
        
        Private iboQtyFieldSpecified As Boolean
        
        ''' <summary>
        ''' IboQtyCs is stored separately from IboQty, and nothing here converts between them.
        ''' </summary>
        Private iboQtyCsField As System.Nullable(Of Decimal)
        
        Private iboQtyCsFieldSpecified As Boolean
        
        ''' <summary>
        ''' IboQtyReceived is not compared with IboQty. Any pair is accepted, including a received
        ''' value larger than IboQty or a negative one.
        ''' </summary>
        Private iboQtyReceivedField As System.Nullable(Of Decimal)
        
        Private iboQtyReceivedFieldSpecified As Boolean
        
        Private iboQtyReceivedCsField As System.Nullable(Of Decimal)
        
        Private iboQtyReceivedCsFieldSpecified As Boolean
        
        ''' <summary>
        ''' IboLines is a stored count, not derived from any collection. This class holds no lines.
        ''' </summary>
        Private iboLinesField As System.Nullable(Of Long)
        
        Private iboLinesFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboId() As String
            Get
                ' Returns IboId as stored. Because VobOutboundOrdersVo1SDO.OboId is a nullable
                ' Long, code moving ids between inbound and outbound records must convert and
                ' decide how to treat Nothing.
                Return Me.iboIdField
            End Get
            Set
                Me.iboIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboOwnerId() As System.Nullable(Of Long)
            Get
                ' Returns Nothing when no IboOwnerId was assigned or received. IboOwnerIdSpecified
                ' tells an absent element from one sent as nil.
                Return Me.iboOwnerIdField
            End Get
            Set
                Me.iboOwnerIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboOwnerIdSpecified() As Boolean
            Get
                Return Me.iboOwnerIdFieldSpecified
            End Get
            Set
                ' Set to True by the serializer when an IboOwnerId element is read. Callers
                ' building an order set it themselves.
                Me.iboOwnerIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboDepotId() As System.Nullable(Of Long)
            Get
                Return Me.iboDepotIdField
            End Get
            Set
                Me.iboDepotIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboDepotIdSpecified() As Boolean
            Get
                Return Me.iboDepotIdFieldSpecified
            End Get
            Set
                Me.iboDepotIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboOrder() As String
            Get
                Return Me.iboOrderField
            End Get
            Set
                ' IboOrder and IboOrder2 are two independent strings, and neither is filled from
                ' the other.
                Me.iboOrderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboOrder2() As String
            Get
                Return Me.iboOrder2Field
            End Get
            Set
                Me.iboOrder2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboPurchaseOrder() As String
            Get
                Return Me.iboPurchaseOrderField
            End Get
            Set
                Me.iboPurchaseOrderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboInvoice() As String
            Get
                Return Me.iboInvoiceField
            End Get
            Set
                Me.iboInvoiceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboOrderDate() As System.Nullable(Of Date)
            Get
                ' A received IboOrderDate carries whatever Kind the serializer assigned while
                ' parsing. Comparing it with local dates may need an explicit conversion first.
                Return Me.iboOrderDateField
            End Get
            Set
                Me.iboOrderDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboOrderDateSpecified() As Boolean
            Get
                Return Me.iboOrderDateFieldSpecified
            End Get
            Set
                Me.iboOrderDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboProviderId() As System.Nullable(Of Long)
            Get
                Return Me.iboProviderIdField
            End Get
            Set
                ' Assigning IboProviderId leaves IboProviderIdSpecified unchanged and does not
                ' refresh PrvName.
                Me.iboProviderIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboProviderIdSpecified() As Boolean
            Get
                Return Me.iboProviderIdFieldSpecified
            End Get
            Set
                Me.iboProviderIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PrvName() As String
            Get
                Return Me.prvNameField
            End Get
            Set
                Me.prvNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboInboundtypeId() As System.Nullable(Of Long)
            Get
                Return Me.iboInboundtypeIdField
            End Get
            Set
                Me.iboInboundtypeIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboInboundtypeIdSpecified() As Boolean
            Get
                Return Me.iboInboundtypeIdFieldSpecified
            End Get
            Set
                ' Without this flag set to True, IboInboundtypeId is omitted even when
                ' IbtDescription is written. A reader can then see a description with no type id.
                Me.iboInboundtypeIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IbtDescription() As String
            Get
                Return Me.ibtDescriptionField
            End Get
            Set
                Me.ibtDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboServiceDate() As System.Nullable(Of Date)
            Get
                Return Me.iboServiceDateField
            End Get
            Set
                Me.iboServiceDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboServiceDateSpecified() As Boolean
            Get
                Return Me.iboServiceDateFieldSpecified
            End Get
            Set
                Me.iboServiceDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboNote() As String
            Get
                Return Me.iboNoteField
            End Get
            Set
                ' IboNote is stored with no length limit in this class, so long text is written in
                ' full.
                Me.iboNoteField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboState() As String
            Get
                Return Me.iboStateField
            End Get
            Set
                Me.iboStateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IosDescription() As String
            Get
                Return Me.iosDescriptionField
            End Get
            Set
                Me.iosDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboCreatedBy() As String
            Get
                Return Me.iboCreatedByField
            End Get
            Set
                Me.iboCreatedByField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboCreatedOn() As System.Nullable(Of Date)
            Get
                Return Me.iboCreatedOnField
            End Get
            Set
                ' Stored as given. Setting it does not also set IboModifiedOn.
                Me.iboCreatedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboCreatedOnSpecified() As Boolean
            Get
                Return Me.iboCreatedOnFieldSpecified
            End Get
            Set
                Me.iboCreatedOnFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboModifiedBy() As String
            Get
                Return Me.iboModifiedByField
            End Get
            Set
                Me.iboModifiedByField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboModifiedOn() As System.Nullable(Of Date)
            Get
                Return Me.iboModifiedOnField
            End Get
            Set
                Me.iboModifiedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboModifiedOnSpecified() As Boolean
            Get
                Return Me.iboModifiedOnFieldSpecified
            End Get
            Set
                Me.iboModifiedOnFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboQty() As System.Nullable(Of Decimal)
            Get
                ' Returns Nothing when no IboQty was set or received. IboQtySpecified separates an
                ' absent element from a nil one.
                Return Me.iboQtyField
            End Get
            Set
                Me.iboQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboQtySpecified() As Boolean
            Get
                Return Me.iboQtyFieldSpecified
            End Get
            Set
                ' Worked case: IboQty = 10 with this flag True writes an IboQty element with text
                ' 10. With the flag False the element is omitted, and the other side sees no
                ' IboQty at all.
                Me.iboQtyFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboQtyCs() As System.Nullable(Of Decimal)
            Get
                Return Me.iboQtyCsField
            End Get
            Set
                Me.iboQtyCsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboQtyCsSpecified() As Boolean
            Get
                Return Me.iboQtyCsFieldSpecified
            End Get
            Set
                Me.iboQtyCsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboQtyReceived() As System.Nullable(Of Decimal)
            Get
                Return Me.iboQtyReceivedField
            End Get
            Set
                ' Setting IboQtyReceived leaves IboQtyReceivedSpecified as it was. For example,
                ' assigning 3 on a received object that lacked this element keeps the flag False,
                ' so the 3 is not written back out.
                Me.iboQtyReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboQtyReceivedSpecified() As Boolean
            Get
                Return Me.iboQtyReceivedFieldSpecified
            End Get
            Set
                Me.iboQtyReceivedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboQtyReceivedCs() As System.Nullable(Of Decimal)
            Get
                Return Me.iboQtyReceivedCsField
            End Get
            Set
                ' IboQtyReceivedCs has no tie to IboQtyReceived, and the two are set and flagged
                ' separately.
                Me.iboQtyReceivedCsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboQtyReceivedCsSpecified() As Boolean
            Get
                Return Me.iboQtyReceivedCsFieldSpecified
            End Get
            Set
                Me.iboQtyReceivedCsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboLines() As System.Nullable(Of Long)
            Get
                Return Me.iboLinesField
            End Get
            Set
                ' IboLines is emitted only when IboLinesSpecified is True; a count of 0 with the
                ' flag True is still written as 0.
                Me.iboLinesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboLinesSpecified() As Boolean
            Get
                Return Me.iboLinesFieldSpecified
            End Get
            Set
                Me.iboLinesFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VinLpnBookingsVo6SDO
        
        ''' <summary>
        ''' VinLpnBookingsVo6SDO pairs one nullable id with one string. LbkId is emitted only when
        ''' LbkIdSpecified is True, while LpiSerial is written every time, as nil when Nothing.
        ''' </summary>
        Private lbkIdField As System.Nullable(Of Long)
        
        Private lbkIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Shares its element name with VibInboundworkTasklinesVo2SDO.LpiSerial, but the two are
        ''' separate members of separate classes.
        ''' </summary>
        Private lpiSerialField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LbkId() As System.Nullable(Of Long)
            Get
                Return Me.lbkIdField
            End Get
            Set
                Me.lbkIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LbkIdSpecified() As Boolean
            Get
                Return Me.lbkIdFieldSpecified
            End Get
            Set
                ' Set by the serializer when an LbkId element is read. Code creating a booking
                ' must set it to send LbkId.
                Me.lbkIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiSerial() As String
            Get
                Return Me.lpiSerialField
            End Get
            Set
                Me.lpiSerialField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/")>  _
    Public Class VobOutboundOrdersVo1SDO
        
        ''' <summary>
        ''' OboId is a nullable Long with OboIdSpecified, whereas the inbound order's IboId is a
        ''' String.
        ''' </summary>
        Private oboIdField As System.Nullable(Of Long)
        
        Private oboIdFieldSpecified As Boolean
        
        Private oboOrderField As String
        
        ''' <summary>
        ''' Written the same way as IboOrderDate: the time of day and the Kind of the value shape
        ''' the text sent.
        ''' </summary>
        Private oboOrderDateField As System.Nullable(Of Date)
        
        Private oboOrderDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Shares its element name with TobStrategiesVLSDO.StrName but is stored here
        ''' independently.
        ''' </summary>
        Private strNameField As String
        
        Private citNameField As String
        
        Private oosDescriptionField As String
        
        ''' <summary>
        ''' OboQty, OboQtyCs and OboLines are not summed from VobOutboundOrderlinesVo1SDO objects.
        ''' This class has no reference to any lines, so totals are whatever the caller or the XML
        ''' supplies.
        ''' </summary>
        Private oboQtyField As System.Nullable(Of Decimal)
        
        Private oboQtyFieldSpecified As Boolean
        
        Private oboQtyCsField As System.Nullable(Of Decimal)
        
        Private oboQtyCsFieldSpecified As Boolean
        
        Private oboLinesField As System.Nullable(Of Long)
        
        Private oboLinesFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboId() As System.Nullable(Of Long)
            Get
                Return Me.oboIdField
            End Get
            Set
                Me.oboIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboIdSpecified() As Boolean
            Get
                Return Me.oboIdFieldSpecified
            End Get
            Set
                ' Example: OboId = 40 with OboIdSpecified left False yields an outbound order with
                ' no OboId element, while OboOrder and the other strings are still written.
                Me.oboIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboOrder() As String
            Get
                Return Me.oboOrderField
            End Get
            Set
                Me.oboOrderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboOrderDate() As System.Nullable(Of Date)
            Get
                Return Me.oboOrderDateField
            End Get
            Set
                Me.oboOrderDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboOrderDateSpecified() As Boolean
            Get
                Return Me.oboOrderDateFieldSpecified
            End Get
            Set
                Me.oboOrderDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property StrName() As String
            Get
                Return Me.strNameField
            End Get
            Set
                Me.strNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CitName() As String
            Get
                Return Me.citNameField
            End Get
            Set
                Me.citNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OosDescription() As String
            Get
                Return Me.oosDescriptionField
            End Get
            Set
                ' OosDescription is stored text, not looked up from any state value.
                Me.oosDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboQty() As System.Nullable(Of Decimal)
            Get
                Return Me.oboQtyField
            End Get
            Set
                Me.oboQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboQtySpecified() As Boolean
            Get
                Return Me.oboQtyFieldSpecified
            End Get
            Set
                Me.oboQtyFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboQtyCs() As System.Nullable(Of Decimal)
            Get
                Return Me.oboQtyCsField
            End Get
            Set
                Me.oboQtyCsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboQtyCsSpecified() As Boolean
            Get
                Return Me.oboQtyCsFieldSpecified
            End Get
            Set
                ' OboQtyCsSpecified is independent of OboQtySpecified. Each quantity needs its own
                ' flag set to appear.
                Me.oboQtyCsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboLines() As System.Nullable(Of Long)
            Get
                Return Me.oboLinesField
            End Get
            Set
                Me.oboLinesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboLinesSpecified() As Boolean
            Get
                Return Me.oboLinesFieldSpecified
            End Get
            Set
                Me.oboLinesFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/")>  _
    Public Class TobStrategiesVLSDO
        
        ''' <summary>
        ''' TobStrategiesVLSDO emits StrId only when StrIdSpecified is True. StrName and StrDefault
        ''' are written every time.
        ''' </summary>
        Private strIdField As System.Nullable(Of Long)
        
        Private strIdFieldSpecified As Boolean
        
        Private strNameField As String
        
        ''' <summary>
        ''' StrDefault is kept as text, not as a Boolean. No value is parsed or checked, so any
        ''' string the other side sends is held as is.
        ''' </summary>
        Private strDefaultField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property StrId() As System.Nullable(Of Long)
            Get
                Return Me.strIdField
            End Get
            Set
                Me.strIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StrIdSpecified() As Boolean
            Get
                Return Me.strIdFieldSpecified
            End Get
            Set
                ' Left False on a new strategy, so StrId stays out of the XML until a caller sets
                ' it.
                Me.strIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property StrName() As String
            Get
                Return Me.strNameField
            End Get
            Set
                Me.strNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property StrDefault() As String
            Get
                Return Me.strDefaultField
            End Get
            Set
                Me.strDefaultField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/")>  _
    Public Class VobOutboundOrderlinesVo1SDO
        
        ''' <summary>
        ''' VobOutboundOrderlinesVo1SDO has four value members with Specified flags: OolId, OolQty,
        ''' OolQtyBooked and OolExpiryDate. The remaining five members are strings and are always
        ''' written.
        ''' </summary>
        Private oolIdField As System.Nullable(Of Long)
        
        Private oolIdFieldSpecified As Boolean
        
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        ''' <summary>
        ''' UomDescription is text only. OolQty and OolQtyBooked are not converted by it.
        ''' </summary>
        Private uomDescriptionField As String
        
        Private oolQtyField As System.Nullable(Of Decimal)
        
        Private oolQtyFieldSpecified As Boolean
        
        ''' <summary>
        ''' OolQtyBooked is not limited by OolQty. A booked figure above OolQty is stored and sent
        ''' unchanged.
        ''' </summary>
        Private oolQtyBookedField As System.Nullable(Of Decimal)
        
        Private oolQtyBookedFieldSpecified As Boolean
        
        Private oolLotField As String
        
        ''' <summary>
        ''' Written as a full dateTime, so the time part travels with the expiry value.
        ''' </summary>
        Private oolExpiryDateField As System.Nullable(Of Date)
        
        Private oolExpiryDateFieldSpecified As Boolean
        
        Private oolSerialField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolId() As System.Nullable(Of Long)
            Get
                Return Me.oolIdField
            End Get
            Set
                Me.oolIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolIdSpecified() As Boolean
            Get
                Return Me.oolIdFieldSpecified
            End Get
            Set
                Me.oolIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                Return Me.maiSkuField
            End Get
            Set
                Me.maiSkuField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                Me.maiDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomDescription() As String
            Get
                Return Me.uomDescriptionField
            End Get
            Set
                Me.uomDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolQty() As System.Nullable(Of Decimal)
            Get
                Return Me.oolQtyField
            End Get
            Set
                Me.oolQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolQtySpecified() As Boolean
            Get
                Return Me.oolQtyFieldSpecified
            End Get
            Set
                Me.oolQtyFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolQtyBooked() As System.Nullable(Of Decimal)
            Get
                Return Me.oolQtyBookedField
            End Get
            Set
                Me.oolQtyBookedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolQtyBookedSpecified() As Boolean
            Get
                Return Me.oolQtyBookedFieldSpecified
            End Get
            Set
                Me.oolQtyBookedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolLot() As String
            Get
                Return Me.oolLotField
            End Get
            Set
                Me.oolLotField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolExpiryDate() As System.Nullable(Of Date)
            Get
                Return Me.oolExpiryDateField
            End Get
            Set
                ' Setting OolExpiryDate does not set OolExpiryDateSpecified. Both must be set for
                ' the date to reach the XML.
                Me.oolExpiryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolExpiryDateSpecified() As Boolean
            Get
                Return Me.oolExpiryDateFieldSpecified
            End Get
            Set
                Me.oolExpiryDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolSerial() As String
            Get
                Return Me.oolSerialField
            End Get
            Set
                ' OolSerial is independent of OolLot. Either, both or neither may be Nothing, each
                ' producing its own nil element.
                Me.oolSerialField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VibInboundworkTasklinesVo2SDO
        
        ''' <summary>
        ''' VibInboundworkTasklinesVo2SDO has three nullable Long ids, each with a Specified flag,
        ''' plus six strings.
        ''' </summary>
        Private iwlIdField As System.Nullable(Of Long)
        
        Private iwlIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' IwtTaskId and IwtLpnId each need their own flag. A line sent with only IwlIdSpecified
        ''' set carries neither of them.
        ''' </summary>
        Private iwtTaskIdField As System.Nullable(Of Long)
        
        Private iwtTaskIdFieldSpecified As Boolean
        
        Private iwtLpnIdField As System.Nullable(Of Long)
        
        Private iwtLpnIdFieldSpecified As Boolean
        
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        Private lpiLotField As String
        
        Private lpiSerialField As String
        
        ''' <summary>
        ''' Not linked to VmtIteminboundWorksVo1SDO.IwkName. This class carries only the name, with
        ''' no IwkId.
        ''' </summary>
        Private iwkNameField As String
        
        ''' <summary>
        ''' IwlWorked is a String, not a Boolean. Whatever text is assigned is sent, and nothing
        ''' here interprets it.
        ''' </summary>
        Private iwlWorkedField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IwlId() As System.Nullable(Of Long)
            Get
                Return Me.iwlIdField
            End Get
            Set
                Me.iwlIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IwlIdSpecified() As Boolean
            Get
                Return Me.iwlIdFieldSpecified
            End Get
            Set
                Me.iwlIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IwtTaskId() As System.Nullable(Of Long)
            Get
                Return Me.iwtTaskIdField
            End Get
            Set
                ' Stored as given. IwtTaskIdSpecified keeps its previous value.
                Me.iwtTaskIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IwtTaskIdSpecified() As Boolean
            Get
                Return Me.iwtTaskIdFieldSpecified
            End Get
            Set
                Me.iwtTaskIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IwtLpnId() As System.Nullable(Of Long)
            Get
                Return Me.iwtLpnIdField
            End Get
            Set
                Me.iwtLpnIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IwtLpnIdSpecified() As Boolean
            Get
                Return Me.iwtLpnIdFieldSpecified
            End Get
            Set
                Me.iwtLpnIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                Return Me.maiSkuField
            End Get
            Set
                Me.maiSkuField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                Me.maiDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiLot() As String
            Get
                Return Me.lpiLotField
            End Get
            Set
                Me.lpiLotField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiSerial() As String
            Get
                Return Me.lpiSerialField
            End Get
            Set
                Me.lpiSerialField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IwkName() As String
            Get
                Return Me.iwkNameField
            End Get
            Set
                Me.iwkNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IwlWorked() As String
            Get
                Return Me.iwlWorkedField
            End Get
            Set
                Me.iwlWorkedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VmtIteminboundWorksVo1SDO
        
        ''' <summary>
        ''' VmtIteminboundWorksVo1SDO holds one nullable id and one name. IwkId reaches the XML only
        ''' when IwkIdSpecified is True, while IwkName is written every time, as nil when Nothing.
        ''' </summary>
        Private iwkIdField As System.Nullable(Of Long)
        
        Private iwkIdFieldSpecified As Boolean
        
        Private iwkNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IwkId() As System.Nullable(Of Long)
            Get
                Return Me.iwkIdField
            End Get
            Set
                Me.iwkIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IwkIdSpecified() As Boolean
            Get
                Return Me.iwkIdFieldSpecified
            End Get
            Set
                ' Set to True by the serializer when an IwkId element is read. It stays False on
                ' objects built in code until a caller sets it.
                Me.iwkIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IwkName() As String
            Get
                Return Me.iwkNameField
            End Get
            Set
                ' Stored unchanged. An empty string goes out as an empty element, while Nothing
                ' goes out as a nil element.
                Me.iwkNameField = value
            End Set
        End Property
    End Class
    
End Namespace
