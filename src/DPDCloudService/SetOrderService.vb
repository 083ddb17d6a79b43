' Defines the XML-serializable message classes for placing orders with a remote shipping service
' and for reading its replies. A setOrderRequestType carries a version, a language, credentials,
' an order action, one block of shared settings and an array of OrderDataType entries. Each entry
' nests a ParcelDataType, which may in turn nest a CODType. setOrderResponseType and
' getZipCodeRulesResponseType share one reply layout and differ only in the element at Order 4.
' XmlSerializer maps every class to the namespace in its XmlType attribute and writes properties
' by their Order values, and every setter stores the value, then raises PropertyChanged so bound
' views can refresh.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace DPDCloudService
    
    ''' <summary>
    ''' Reply to a set-order call. Serializable allows binary serialization of the fields,
    ''' DebuggerStepThrough makes the debugger step over these members, and DesignerCategory("code")
    ''' opens the file in the code editor rather than a designer. The XmlType namespace must match
    ''' the one used in the reply, or XmlSerializer treats the elements as unknown and leaves every
    ''' property at its default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class setOrderResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' If a reply lacks the Version element, this field keeps its Integer default of 0.
        ''' </summary>
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' Defaults to False, so a reply that omits Ack looks the same here as one that sends
        ''' False.
        ''' </summary>
        Private ackField As Boolean
        
        ''' <summary>
        ''' Maps to xs:dateTime. If the element is absent, the field keeps Date.MinValue.
        ''' </summary>
        Private timeStampField As Date
        
        Private labelResponseField As LabelResponseType
        
        Private systemInformationField As String
        
        ''' <summary>
        ''' Stays Nothing unless the reply carries an ErrorDataList element, and an empty wrapper
        ''' element gives a zero-length array. Callers therefore need to test both Nothing and
        ''' Length.
        ''' </summary>
        Private errorDataListField() As ErrorDataType
        
        ''' <summary>
        ''' Order values fix the element sequence, and XmlSerializer writes and reads the elements
        ''' in this order. Once any member of a class carries an Order, every serialized member must
        ''' carry one, or the serializer throws when it builds the mapping, so a new property needs
        ''' its own Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
                ' Raised after the field is stored, so handlers that read the getter see the new
                ' value. It fires on every assignment, even when the value is unchanged, and the
                ' string must match the property name exactly or listeners filtering on Version
                ' miss the change.
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
                Me.RaisePropertyChanged("Language")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Ack() As Boolean
            Get
                Return Me.ackField
            End Get
            Set
                Me.ackField = value
                Me.RaisePropertyChanged("Ack")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TimeStamp() As Date
            Get
                Return Me.timeStampField
            End Get
            Set
                Me.timeStampField = value
                Me.RaisePropertyChanged("TimeStamp")
            End Set
        End Property
        
        ''' <summary>
        ''' Stays Nothing when the reply has no LabelResponse element, so check it before
        ''' dereferencing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property LabelResponse() As LabelResponseType
            Get
                Return Me.labelResponseField
            End Get
            Set
                Me.labelResponseField = value
                Me.RaisePropertyChanged("LabelResponse")
            End Set
        End Property
        
        ''' <summary>
        ''' When the element is absent on read, the string stays Nothing. A Nothing string is left
        ''' out on write, because XmlElement is not nullable by default.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SystemInformation() As String
            Get
                Return Me.systemInformationField
            End Get
            Set
                Me.systemInformationField = value
                Me.RaisePropertyChanged("SystemInformation")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArray wraps the items in an ErrorDataList element. With no XmlArrayItem, each child
        ''' element is named after the item type's XML type name, unlike OrderDataList in the
        ''' request, which renames its items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6)>  _
        Public Property ErrorDataList() As ErrorDataType()
            Get
                Return Me.errorDataListField
            End Get
            Set
                Me.errorDataListField = value
                Me.RaisePropertyChanged("ErrorDataList")
            End Set
        End Property
        
        ''' <summary>
        ''' Implemented explicitly, so data binding recognises the class as INotifyPropertyChanged.
        ''' With no subscribers, the RaiseEvent below does nothing.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for properties it adds. Each call
        ''' builds new event arguments from the given name and does not check that the name belongs
        ''' to a real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Block held by ParcelDataType.COD, carrying a purpose text, an amount and a payment value,
    ''' written in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class CODType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private purposeField As String
        
        ''' <summary>
        ''' Decimal keeps the amount exact, and XmlSerializer writes it in invariant culture, so
        ''' 12.50 goes out as 12.50 with a dot whatever the machine's locale. As a value type with
        ''' no Specified flag, it is always written, so an unset Amount is sent as 0.
        ''' </summary>
        Private amountField As Decimal
        
        Private paymentField As PaymentType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Purpose() As String
            Get
                Return Me.purposeField
            End Get
            Set
                Me.purposeField = value
                ' Like every setter in this file, it notifies even when the same text is assigned
                ' again.
                Me.RaisePropertyChanged("Purpose")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Amount() As Decimal
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
                Me.RaisePropertyChanged("Amount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Payment() As PaymentType
            Get
                Return Me.paymentField
            End Get
            Set
                Me.paymentField = value
                Me.RaisePropertyChanged("Payment")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Per-parcel data nested in each OrderDataType. Its elements run from ShipService at Order 0
    ''' to COD at Order 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class ParcelDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private shipServiceField As ShipServiceType
        
        ''' <summary>
        ''' Always serialized because Decimal is a value type with no Specified flag, so a parcel
        ''' whose Weight is never set is sent with 0.
        ''' </summary>
        Private weightField As Decimal
        
        Private contentField As String
        
        ''' <summary>
        ''' A Nothing string is left out of the XML, so this and the two reference fields below are
        ''' optional on the wire.
        ''' </summary>
        Private yourInternalIDField As String
        
        Private reference1Field As String
        
        Private reference2Field As String
        
        ''' <summary>
        ''' When this is left Nothing, XmlSerializer omits the COD element altogether rather than
        ''' writing an empty one.
        ''' </summary>
        Private cODField As CODType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ShipService() As ShipServiceType
            Get
                Return Me.shipServiceField
            End Get
            Set
                Me.shipServiceField = value
                Me.RaisePropertyChanged("ShipService")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Weight() As Decimal
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
                Me.RaisePropertyChanged("Weight")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Content() As String
            Get
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                Me.RaisePropertyChanged("Content")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property YourInternalID() As String
            Get
                Return Me.yourInternalIDField
            End Get
            Set
                Me.yourInternalIDField = value
                Me.RaisePropertyChanged("YourInternalID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Reference1() As String
            Get
                Return Me.reference1Field
            End Get
            Set
                Me.reference1Field = value
                Me.RaisePropertyChanged("Reference1")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Reference2() As String
            Get
                Return Me.reference2Field
            End Get
            Set
                Me.reference2Field = value
                Me.RaisePropertyChanged("Reference2")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a new CODType raises COD here. Changing Amount on an already attached CODType
        ''' raises only that object's event, not this one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property COD() As CODType
            Get
                Return Me.cODField
            End Get
            Set
                Me.cODField = value
                Me.RaisePropertyChanged("COD")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One order entry inside setOrderRequestType.OrderDataList, holding a shipping address, a
    ''' parcel shop number and the parcel data, in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class OrderDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private shipAddressField As AddressType
        
        ''' <summary>
        ''' Integer, so it is always written: an entry whose ParcelShopID is never set still sends
        ''' 0.
        ''' </summary>
        Private parcelShopIDField As Integer
        
        Private parcelDataField As ParcelDataType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ShipAddress() As AddressType
            Get
                Return Me.shipAddressField
            End Get
            Set
                Me.shipAddressField = value
                Me.RaisePropertyChanged("ShipAddress")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ParcelShopID() As Integer
            Get
                Return Me.parcelShopIDField
            End Get
            Set
                Me.parcelShopIDField = value
                Me.RaisePropertyChanged("ParcelShopID")
            End Set
        End Property
        
        ''' <summary>
        ''' Stays Nothing until assigned. The element is then omitted, so the entry carries no
        ''' parcel details.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ParcelData() As ParcelDataType
            Get
                Return Me.parcelDataField
            End Get
            Set
                Me.parcelDataField = value
                Me.RaisePropertyChanged("ParcelData")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Settings that apply to the whole request, because setOrderRequestType holds a single
    ''' OrderSettings beside the entire OrderDataList rather than one per entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class OrderSettingsType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written as xs:dateTime including the time part. A Date with Kind Unspecified has no zone
        ''' offset, Utc gets a trailing Z and Local gets the machine's offset. An unset ShipDate is
        ''' sent as Date.MinValue.
        ''' </summary>
        Private shipDateField As Date
        
        Private labelSizeField As LabelSizeType
        
        Private labelStartPositionField As LabelStartPositionType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ShipDate() As Date
            Get
                Return Me.shipDateField
            End Get
            Set
                Me.shipDateField = value
                Me.RaisePropertyChanged("ShipDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property LabelSize() As LabelSizeType
            Get
                Return Me.labelSizeField
            End Get
            Set
                Me.labelSizeField = value
                Me.RaisePropertyChanged("LabelSize")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property LabelStartPosition() As LabelStartPositionType
            Get
                Return Me.labelStartPositionField
            End Get
            Set
                Me.labelStartPositionField = value
                Me.RaisePropertyChanged("LabelStartPosition")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Root request object. Its properties are written from Order 0 to 6, so both credential blocks
    ''' precede the order action, and the settings precede the list of entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class setOrderRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private versionField As Integer
        
        Private languageField As String
        
        Private partnerCredentialsField As PartnerCredentialType
        
        Private userCredentialsField As UserCredentialType
        
        Private orderActionField As OrderActionType
        
        Private orderSettingsField As OrderSettingsType
        
        ''' <summary>
        ''' Nothing by default, and XmlSerializer then leaves out the OrderDataList element
        ''' entirely. A zero-length array writes an empty wrapper element instead.
        ''' </summary>
        Private orderDataListField() As OrderDataType
        
        ''' <summary>
        ''' Always written because Integer is a value type, so a request built without setting
        ''' Version sends 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        ''' <summary>
        ''' If left Nothing, the Language element is not sent at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
                Me.RaisePropertyChanged("Language")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PartnerCredentials() As PartnerCredentialType
            Get
                Return Me.partnerCredentialsField
            End Get
            Set
                Me.partnerCredentialsField = value
                Me.RaisePropertyChanged("PartnerCredentials")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property UserCredentials() As UserCredentialType
            Get
                Return Me.userCredentialsField
            End Get
            Set
                Me.userCredentialsField = value
                Me.RaisePropertyChanged("UserCredentials")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property OrderAction() As OrderActionType
            Get
                Return Me.orderActionField
            End Get
            Set
                Me.orderActionField = value
                Me.RaisePropertyChanged("OrderAction")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property OrderSettings() As OrderSettingsType
            Get
                Return Me.orderSettingsField
            End Get
            Set
                Me.orderSettingsField = value
                Me.RaisePropertyChanged("OrderSettings")
            End Set
        End Property
        
        ''' <summary>
        ''' For example, an array of two entries is written as one OrderDataList element containing
        ''' two OrderData child elements, each holding ShipAddress, ParcelShopID and ParcelData in
        ''' that order. Without XmlArrayItem, the children would take the item type's XML name
        ''' instead of OrderData.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6), _
         System.Xml.Serialization.XmlArrayItemAttribute("OrderData")> _
        Public Property OrderDataList() As OrderDataType()
            Get
                Return Me.orderDataListField
            End Get
            Set
                ' Only replacing the whole array raises OrderDataList. Changing one slot of the
                ' array raises nothing, and editing a property of an entry raises only that
                ' entry's own event.
                Me.orderDataListField = value
                Me.RaisePropertyChanged("OrderDataList")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Rules for one country and zip code, carried by getZipCodeRulesResponseType.ZipCodeRules.
    ''' Every property is a String, including the cut-off and no-pickup-day values, so this text
    ''' arrives unparsed and any time or day handling is left to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class ZipCodeRulesType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private countryField As String
        
        Private zipCodeField As String
        
        Private noPickupDaysField As String
        
        Private expressCutOffField As String
        
        Private classicCutOffField As String
        
        Private pickupDepotField As String
        
        Private stateField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
                Me.RaisePropertyChanged("ZipCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Held as raw text exactly as received. This class does not split or validate it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NoPickupDays() As String
            Get
                Return Me.noPickupDaysField
            End Get
            Set
                Me.noPickupDaysField = value
                Me.RaisePropertyChanged("NoPickupDays")
            End Set
        End Property
        
        ''' <summary>
        ''' A String rather than a Date, so any time comparison against this value needs an explicit
        ''' parse by the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ExpressCutOff() As String
            Get
                Return Me.expressCutOffField
            End Get
            Set
                Me.expressCutOffField = value
                Me.RaisePropertyChanged("ExpressCutOff")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ClassicCutOff() As String
            Get
                Return Me.classicCutOffField
            End Get
            Set
                Me.classicCutOffField = value
                Me.RaisePropertyChanged("ClassicCutOff")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property PickupDepot() As String
            Get
                Return Me.pickupDepotField
            End Get
            Set
                Me.pickupDepotField = value
                Me.RaisePropertyChanged("PickupDepot")
            End Set
        End Property
        
        ''' <summary>
        ''' An ordinary element at Order 6 like the others, stored as text with no parsing or
        ''' validation here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to a zip-code-rules query, with the same layout as setOrderResponseType except that
    ''' ZipCodeRules sits at Order 4 instead of LabelResponse. The two classes share no base type,
    ''' so code reading Ack, TimeStamp and ErrorDataList from both must handle each type separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class getZipCodeRulesResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' Defaults to False, so an Ack element missing from the reply reads as False.
        ''' </summary>
        Private ackField As Boolean
        
        Private timeStampField As Date
        
        Private zipCodeRulesField As ZipCodeRulesType
        
        Private systemInformationField As String
        
        ''' <summary>
        ''' Behaves like the error list in setOrderResponseType: Nothing when the element is absent,
        ''' and zero-length when the wrapper is empty.
        ''' </summary>
        Private errorDataListField() As ErrorDataType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
                Me.RaisePropertyChanged("Language")
            End Set
        End Property
        
        ''' <summary>
        ''' Read alongside ErrorDataList, since this class itself never sets Ack from the errors or
        ''' the errors from Ack.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Ack() As Boolean
            Get
                Return Me.ackField
            End Get
            Set
                Me.ackField = value
                Me.RaisePropertyChanged("Ack")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TimeStamp() As Date
            Get
                Return Me.timeStampField
            End Get
            Set
                Me.timeStampField = value
                Me.RaisePropertyChanged("TimeStamp")
            End Set
        End Property
        
        ''' <summary>
        ''' Stays Nothing if the reply has no ZipCodeRules element, so check it before reading
        ''' Country or ZipCode.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ZipCodeRules() As ZipCodeRulesType
            Get
                Return Me.zipCodeRulesField
            End Get
            Set
                Me.zipCodeRulesField = value
                Me.RaisePropertyChanged("ZipCodeRules")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SystemInformation() As String
            Get
                Return Me.systemInformationField
            End Get
            Set
                Me.systemInformationField = value
                Me.RaisePropertyChanged("SystemInformation")
            End Set
        End Property
        
        ''' <summary>
        ''' As in setOrderResponseType, there is no XmlArrayItem, so the item elements carry the
        ''' item type's XML name inside the ErrorDataList wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6)>  _
        Public Property ErrorDataList() As ErrorDataType()
            Get
                Return Me.errorDataListField
            End Get
            Set
                Me.errorDataListField = value
                Me.RaisePropertyChanged("ErrorDataList")
            End Set
        End Property
        
        ''' <summary>
        ''' This event is separate from the one on setOrderResponseType. Handlers must subscribe on
        ''' each instance they want to observe.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Gives each notification a new event-argument object carrying the name passed in, with no
        ''' check that the name matches a property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
