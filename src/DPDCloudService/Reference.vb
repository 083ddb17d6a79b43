' Holds the XML data shapes exchanged with a status-tracking web service. One shape is a request
' carrying a version, a language and partner and user credentials. The other is a status tree: a
' container holds five stage records, and each stage may point to depot data with geographic
' coordinates and a postal address. Each class keeps one private backing field per public
' property, and each setter stores the value and then raises PropertyChanged with the property's
' name. XmlElement Order numbers fix the sequence XmlSerializer writes child elements in, and all
' classes share one XML namespace.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace DPDCloudService
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class getZipCodeRulesRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value-type field with no matching Specified member, so XmlSerializer always writes it. A
        ''' request that never sets Version sends 0, and a missing element also reads back as 0.
        ''' </summary>
        Private versionField As Integer
        
        ''' <summary>
        ''' Stays Nothing until assigned; XmlSerializer leaves out a Nothing string element entirely
        ''' rather than writing an empty one.
        ''' </summary>
        Private languageField As String
        
        ''' <summary>
        ''' Holds a reference to a separate credentials object. Edits made later through that object
        ''' are serialized too, but they raise no notification here, because only reassigning the
        ''' property calls RaisePropertyChanged.
        ''' </summary>
        Private partnerCredentialsField As PartnerCredentialType
        
        ''' <summary>
        ''' Written as a child element at position 3 after the partner credentials; when Nothing,
        ''' the element is left out of the request.
        ''' </summary>
        Private userCredentialsField As UserCredentialType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                ' Returns the stored number directly; no range or version check happens on read.
                Return Me.versionField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads Version
                ' back inside PropertyChanged sees the new value; swapping the two lines would
                ' show handlers the old one.
                Me.versionField = value
                ' Fires on every assignment, even when the value is unchanged: setting Version to
                ' 2 twice raises two notifications, so handlers must tolerate repeats.
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
                ' The name travels as a literal string. If the property is renamed and this text
                ' is not, listeners filtering on the new name never hear about changes.
                Me.RaisePropertyChanged("Language")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PartnerCredentials() As PartnerCredentialType
            Get
                ' Returns the same object the request holds, so a caller that mutates the returned
                ' credentials changes what this request will serialize.
                Return Me.partnerCredentialsField
            End Get
            Set
                Me.partnerCredentialsField = value
                ' Notifies only that the reference was replaced; it says nothing about changes
                ' inside the credentials object.
                Me.RaisePropertyChanged("PartnerCredentials")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property UserCredentials() As UserCredentialType
            Get
                Return Me.userCredentialsField
            End Get
            Set
                ' Assigning Nothing is accepted and still raises the event; the element then
                ' disappears from the serialized request.
                Me.userCredentialsField = value
                Me.RaisePropertyChanged("UserCredentials")
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves all four properties; listeners tell them apart by PropertyName in the
        ''' event arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class or another part of this partial class can raise
        ''' notifications through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters need no null check.
            ' Handlers run synchronously inside the setter, so an exception thrown by one escapes
            ' the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class PartnerCredentialType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serialized first (Order 0), ahead of the token, as a child element of whichever parent
        ''' holds this object.
        ''' </summary>
        Private nameField As String
        
        Private tokenField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                ' Stores the text as given; no trimming, length check or validation happens before
                ' it is serialized.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Token() As String
            Get
                ' Returns the token exactly as stored; nothing here encodes or masks it.
                Return Me.tokenField
            End Get
            Set
                Me.tokenField = value
                ' The event arguments carry only the property name, not the token, so handlers
                ' that need the value must read it from the sender.
                Me.RaisePropertyChanged("Token")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same synchronous raise as the other classes: every handler runs before the Token or
            ' Name setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class StatusInfoContainerType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The five stage fields are independent references, and nothing here links them. A
        ''' response can fill some stages and leave others Nothing, so consumers must check each one
        ''' before use.
        ''' </summary>
        Private startField As StatusInfoType
        
        Private onTheRoadField As StatusInfoType
        
        Private deliveryDepotField As StatusInfoType
        
        Private carLoadField As StatusInfoType
        
        Private deliveredField As StatusInfoType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Start() As StatusInfoType
            Get
                ' May return Nothing when the response carried no Start element.
                Return Me.startField
            End Get
            Set
                Me.startField = value
                ' The Order values 0 to 4 make XmlSerializer write the stages as Start, OnTheRoad,
                ' DeliveryDepot, CarLoad, Delivered.
                Me.RaisePropertyChanged("Start")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property OnTheRoad() As StatusInfoType
            Get
                Return Me.onTheRoadField
            End Get
            Set
                Me.onTheRoadField = value
                Me.RaisePropertyChanged("OnTheRoad")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DeliveryDepot() As StatusInfoType
            Get
                Return Me.deliveryDepotField
            End Get
            Set
                ' Replacing a stage swaps the whole StatusInfoType reference; the previous record
                ' is not merged with the new one.
                Me.deliveryDepotField = value
                Me.RaisePropertyChanged("DeliveryDepot")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CarLoad() As StatusInfoType
            Get
                Return Me.carLoadField
            End Get
            Set
                Me.carLoadField = value
                Me.RaisePropertyChanged("CarLoad")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Delivered() As StatusInfoType
            Get
                Return Me.deliveredField
            End Get
            Set
                ' Only reassignment notifies; setting StatusReached on the record already stored
                ' here raises that record's event, not this container's.
                Me.deliveredField = value
                Me.RaisePropertyChanged("Delivered")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Listeners on the container see stage replacements only. To follow changes inside a
            ' stage, they must also subscribe to that stage's own PropertyChanged.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class StatusInfoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean defaults to False, so a stage record whose StatusReached element is absent reads
        ''' as not reached.
        ''' </summary>
        Private statusReachedField As Boolean
        
        ''' <summary>
        ''' Kept as raw text; no mapping between this ID and the container's five slots is done
        ''' here.
        ''' </summary>
        Private statusIDField As String
        
        Private headlineField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' The mobile and desktop texts are stored separately; neither is derived from the other or
        ''' from Headline.
        ''' </summary>
        Private statusText_MobileField As String
        
        Private statusText_DesktopField As String
        
        ''' <summary>
        ''' Held as a string, not a DateTime, so XmlSerializer does no date parsing. Callers must
        ''' parse it themselves and handle whatever format arrives.
        ''' </summary>
        Private statusDateField As String
        
        ''' <summary>
        ''' Nested depot data, written last at Order 7; it stays Nothing when the response leaves it
        ''' out.
        ''' </summary>
        Private depotDataField As DepotDataType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property StatusReached() As Boolean
            Get
                Return Me.statusReachedField
            End Get
            Set
                Me.statusReachedField = value
                Me.RaisePropertyChanged("StatusReached")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property StatusID() As String
            Get
                Return Me.statusIDField
            End Get
            Set
                Me.statusIDField = value
                ' Same assign-then-notify order as the other setters, so a handler reading
                ' StatusID sees the new text.
                Me.RaisePropertyChanged("StatusID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Headline() As String
            Get
                Return Me.headlineField
            End Get
            Set
                Me.headlineField = value
                Me.RaisePropertyChanged("Headline")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property StatusText_Mobile() As String
            Get
                Return Me.statusText_MobileField
            End Get
            Set
                Me.statusText_MobileField = value
                ' The event names use the underscore spelling exactly as the property does, so
                ' listeners must match "StatusText_Mobile" character for character.
                Me.RaisePropertyChanged("StatusText_Mobile")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property StatusText_Desktop() As String
            Get
                Return Me.statusText_DesktopField
            End Get
            Set
                Me.statusText_DesktopField = value
                Me.RaisePropertyChanged("StatusText_Desktop")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property StatusDate() As String
            Get
                Return Me.statusDateField
            End Get
            Set
                Me.statusDateField = value
                ' No format check happens on assignment; any string, including an empty one, is
                ' stored and serialized as given.
                Me.RaisePropertyChanged("StatusDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property DepotData() As DepotDataType
            Get
                Return Me.depotDataField
            End Get
            Set
                Me.depotDataField = value
                Me.RaisePropertyChanged("DepotData")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers receive this StatusInfoType as sender, so one handler can serve several
            ' stage records and tell them apart by sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class DepotDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Text rather than a number, so a depot value like "0163" keeps its leading zero through a
        ''' round trip.
        ''' </summary>
        Private depotField As String
        
        ''' <summary>
        ''' Reference to the coordinate record; Nothing when absent, and then the element is omitted
        ''' on output.
        ''' </summary>
        Private geoDataField As GeoDataType
        
        ''' <summary>
        ''' Points to a full AddressType; the depot's address and coordinates are kept apart, and
        ''' nothing checks that they agree.
        ''' </summary>
        Private addressField As AddressType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Depot() As String
            Get
                Return Me.depotField
            End Get
            Set
                Me.depotField = value
                ' Notification fires after the store, matching the other setters.
                Me.RaisePropertyChanged("Depot")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property GeoData() As GeoDataType
            Get
                Return Me.geoDataField
            End Get
            Set
                Me.geoDataField = value
                Me.RaisePropertyChanged("GeoData")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Listeners hear only about replaced GeoData or Address references, not about edits
            ' inside those objects.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class GeoDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All six numbers are Doubles defaulting to 0.0 with no Specified members, so
        ''' XmlSerializer always writes them. After reading, an absent element and a real zero look
        ''' the same.
        ''' </summary>
        Private distanceField As Double
        
        ''' <summary>
        ''' Longitude comes before Latitude in the element order, so any code that builds this XML
        ''' by position rather than by name must keep that sequence.
        ''' </summary>
        Private longitudeField As Double
        
        Private latitudeField As Double
        
        ''' <summary>
        ''' X, Y and Z are stored independently of longitude and latitude; no conversion between the
        ''' two coordinate forms happens here.
        ''' </summary>
        Private coordinateXField As Double
        
        Private coordinateYField As Double
        
        Private coordinateZField As Double
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Distance() As Double
            Get
                Return Me.distanceField
            End Get
            Set
                ' XmlSerializer writes Doubles in invariant form: 8.5 goes out as "8.5" under any
                ' thread culture, never "8,5".
                Me.distanceField = value
                Me.RaisePropertyChanged("Distance")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
                Me.RaisePropertyChanged("Longitude")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Latitude() As Double
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
                ' No range check: a latitude of 200 is stored and serialized unchanged.
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CoordinateX() As Double
            Get
                Return Me.coordinateXField
            End Get
            Set
                Me.coordinateXField = value
                Me.RaisePropertyChanged("CoordinateX")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CoordinateY() As Double
            Get
                Return Me.coordinateYField
            End Get
            Set
                Me.coordinateYField = value
                Me.RaisePropertyChanged("CoordinateY")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CoordinateZ() As Double
            Get
                Return Me.coordinateZField
            End Get
            Set
                Me.coordinateZField = value
                Me.RaisePropertyChanged("CoordinateZ")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each of the six setters raises here, so assigning all coordinates one after another
            ' produces six separate notifications.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class AddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Fourteen string fields, written at Orders 0 to 13; any left Nothing are dropped from the
        ''' XML rather than written empty.
        ''' </summary>
        Private companyField As String
        
        Private salutationField As String
        
        ''' <summary>
        ''' Name sits beside FirstName and LastName. Nothing here combines or splits them, so
        ''' filling only Name leaves the other two Nothing.
        ''' </summary>
        Private nameField As String
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private streetField As String
        
        ''' <summary>
        ''' Text, so house numbers such as "12a" or "3-5" fit without conversion.
        ''' </summary>
        Private houseNoField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Stored as a string, so a code such as "01067" keeps its leading zero.
        ''' </summary>
        Private zipCodeField As String
        
        Private cityField As String
        
        Private stateField As String
        
        Private phoneField As String
        
        Private mailField As String
        
        ''' <summary>
        ''' Free text; no set of allowed values is enforced here.
        ''' </summary>
        Private genderField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
                Me.RaisePropertyChanged("Company")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
                Me.RaisePropertyChanged("Salutation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                ' Same store-then-notify pattern; the event name "Name" matches this class's own
                ' property.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
                Me.RaisePropertyChanged("FirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
                Me.RaisePropertyChanged("LastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
                Me.RaisePropertyChanged("Street")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property HouseNo() As String
            Get
                Return Me.houseNoField
            End Get
            Set
                Me.houseNoField = value
                Me.RaisePropertyChanged("HouseNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                ' No format check runs per Country; the postal code is stored exactly as assigned.
                Me.zipCodeField = value
                Me.RaisePropertyChanged("ZipCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
                Me.RaisePropertyChanged("Phone")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property Mail() As String
            Get
                Return Me.mailField
            End Get
            Set
                Me.mailField = value
                Me.RaisePropertyChanged("Mail")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves all fourteen address properties; handlers filter by PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised synchronously on the caller's thread, so the setter does not return until
            ' every handler has run.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
