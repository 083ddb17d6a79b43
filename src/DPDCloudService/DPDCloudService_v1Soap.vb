' Describes the SOAP contract of a parcel-shipping web service and a client for it. The interface
' lists five operations, each in a blocking form and a Task-returning form. The enums fix the text
' values that some request fields accept, and the client class turns each interface call into a
' message on a channel. The client keeps no state beyond what its base class holds: its
' constructors only choose how the endpoint is found, and every operation method hands its request
' straight to that channel. The order path in Program.vb does not call this client; it posts JSON
' over HttpClient instead.
Option Strict On
Option Explicit On


Namespace DPDCloudService
    
    ''' <summary>
    ''' An endpoint entry in the application configuration must name ConfigurationName as its
    ''' contract for the client's named-endpoint constructors to find it. Namespace is the XML
    ''' namespace that qualifies the contract's messages.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    <System.ServiceModel.ServiceContractAttribute(Namespace:="https://cloud.dpd.com/", ConfigurationName:="DPDCloudService.DPDCloudService_v1Soap")>  _
    Public Interface DPDCloudService_v1Soap
        
        ''' <summary>
        ''' Action is the SOAP action sent with the request, and ReplyAction "*" accepts a reply
        ''' carrying any action as this operation's result. XmlSerializerFormat routes the request
        ''' and response types through XmlSerializer rather than the default DataContractSerializer,
        ''' and SupportFaults has SOAP faults read with it too.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getZipCodeRules", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getZipCodeRules(ByVal getZipCodeRulesRequest As getZipCodeRulesRequestType) As getZipCodeRulesResponseType
        
        ''' <summary>
        ''' This form shares its Action with getZipCodeRules, so both names map onto one service
        ''' operation; the caller chooses blocking or awaitable use.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getZipCodeRules", ReplyAction:="*")>  _
        Function getZipCodeRulesAsync(ByVal getZipCodeRulesRequest As getZipCodeRulesRequestType) As System.Threading.Tasks.Task(Of getZipCodeRulesResponseType)
        
        ''' <summary>
        ''' Program.vb builds its own JSON order request and sets OrderAction to the text
        ''' startOrder, one of the names in OrderActionType below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/setOrder", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function setOrder(ByVal setOrderRequest As setOrderRequestType) As setOrderResponseType
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/setOrder", ReplyAction:="*")>  _
        Function setOrderAsync(ByVal setOrderRequest As setOrderRequestType) As System.Threading.Tasks.Task(Of setOrderResponseType)
        
        ''' <summary>
        ''' Same pattern as the operations above: one Action shared by the blocking and Task forms,
        ''' with XmlSerializer formatting on the blocking one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getParcelShopFinder", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getParcelShopFinder(ByVal getParcelShopFinderRequest As getParcelShopFinderRequestType) As getParcelShopFinderResponseType
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getParcelShopFinder", ReplyAction:="*")>  _
        Function getParcelShopFinderAsync(ByVal getParcelShopFinderRequest As getParcelShopFinderRequestType) As System.Threading.Tasks.Task(Of getParcelShopFinderResponseType)
        
        ''' <summary>
        ''' Like every operation here, it takes one request object and returns one response object;
        ''' no operation has extra parameters.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getParcelLifeCycle", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getParcelLifeCycle(ByVal getParcelLifeCycleRequest As getParcelLifeCycleRequestType) As getParcelLifeCycleResponseType
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getParcelLifeCycle", ReplyAction:="*")>  _
        Function getParcelLifeCycleAsync(ByVal getParcelLifeCycleRequest As getParcelLifeCycleRequestType) As System.Threading.Tasks.Task(Of getParcelLifeCycleResponseType)
        
        ''' <summary>
        ''' Faults returned by the service for this operation surface to the caller as exceptions
        ''' thrown by the channel.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getOrderStatus", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getOrderStatus(ByVal getOrderStatusRequest As getOrderStatusRequestType) As getOrderStatusResponseType
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://cloud.dpd.com/getOrderStatus", ReplyAction:="*")>  _
        Function getOrderStatusAsync(ByVal getOrderStatusRequest As getOrderStatusRequestType) As System.Threading.Tasks.Task(Of getOrderStatusResponseType)
    End Interface
    
    ''' <summary>
    ''' Marked for XmlSerializer in the service namespace with no per-member attributes, so each
    ''' member is written as its own name. For example, PDF_A6 goes out as the text PDF_A6, and
    ''' renaming a member changes what is sent. Program.vb sends LabelSize as the plain string
    ''' PDF_A6, which matches this name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum LabelSizeType
        
        PDF_A4
        
        PDF_A6
        
        ZPL_A6
    End Enum
    
    ''' <summary>
    ''' Program.vb sends LabelStartPosition as the string UpperLeft, which is spelled like the first
    ''' member here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum LabelStartPositionType
        
        UpperLeft
        
        UpperRight
        
        LowerLeft
        
        LowerRight
    End Enum
    
    ''' <summary>
    ''' These two names are the only action texts the SOAP schema side knows. The JSON request in
    ''' Program.vb carries startOrder as a string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum OrderActionType
        
        startOrder
        
        checkOrderData
    End Enum
    
    ''' <summary>
    ''' CODType in Program.vb holds Payment as a string that defaults to empty, so it holds neither
    ''' of these names unless set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum PaymentType
        
        Cash
        
        Cheque
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum SearchModeType
        
        SearchByAddress
        
        SearchByGeoData
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum ShipServiceType
        
        Classic
        
        Classic_Predict
        
        Classic_COD
        
        Classic_COD_Predict
        
        Shop_Delivery
        
        Shop_Return
        
        Classic_Return
        
        Express_830
        
        Express_10
        
        Express_12
        
        Express_18
        
        Express_12_Saturday
        
        Express_International
    End Enum
    
    ''' <summary>
    ''' dpdServiceType below has the same four names, but the two are separate types. With Option
    ''' Strict On, a value of one cannot be assigned to the other without an explicit conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum ShopServiceType
        
        PickupByConsignee
        
        DropOffByConsignor
        
        ReturnService
        
        ExchangeService
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://cloud.dpd.com/")>  _
    Public Enum dpdServiceType
        
        PickupByConsignee
        
        DropOffByConsignor
        
        ReturnService
        
        ExchangeService
    End Enum
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these methods. ClientBase builds the
    ''' channel behind MyBase.Channel from the binding and address chosen in the constructor. The
    ''' caller owns the client and closes or aborts it when done.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class DPDCloudService_v1SoapClient
        Inherits System.ServiceModel.ClientBase(Of EvdeVik.DPDCloudService.DPDCloudService_v1Soap)
        Implements EvdeVik.DPDCloudService.DPDCloudService_v1Soap
        
        ''' <summary>
        ''' Takes binding and address from the endpoint that the application configuration declares
        ''' for this contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the configuration entry with this name and the address written in that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named configuration entry's binding but replaces its address with the given URI
        ''' text.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all: binding and address both come from code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Each operation method forwards to the shared channel and returns its result unchanged,
        ''' with no retry or translation of errors.
        ''' </summary>
        Public Function getZipCodeRules(ByVal getZipCodeRulesRequest As getZipCodeRulesRequestType) As getZipCodeRulesResponseType Implements DPDCloudService_v1Soap.getZipCodeRules
            Return MyBase.Channel.getZipCodeRules(getZipCodeRulesRequest)
        End Function
        
        ''' <summary>
        ''' Returns the channel's task without awaiting it, so any failure appears when the caller
        ''' awaits.
        ''' </summary>
        Public Function getZipCodeRulesAsync(ByVal getZipCodeRulesRequest As getZipCodeRulesRequestType) As System.Threading.Tasks.Task(Of getZipCodeRulesResponseType) Implements DPDCloudService_v1Soap.getZipCodeRulesAsync
            Return MyBase.Channel.getZipCodeRulesAsync(getZipCodeRulesRequest)
        End Function
        
        Public Function setOrder(ByVal setOrderRequest As setOrderRequestType) As setOrderResponseType Implements DPDCloudService_v1Soap.setOrder
            Return MyBase.Channel.setOrder(setOrderRequest)
        End Function
        
        Public Function setOrderAsync(ByVal setOrderRequest As setOrderRequestType) As System.Threading.Tasks.Task(Of setOrderResponseType) Implements DPDCloudService_v1Soap.setOrderAsync
            Return MyBase.Channel.setOrderAsync(setOrderRequest)
        End Function
        
        Public Function getParcelShopFinder(ByVal getParcelShopFinderRequest As getParcelShopFinderRequestType) As getParcelShopFinderResponseType Implements DPDCloudService_v1Soap.getParcelShopFinder
            Return MyBase.Channel.getParcelShopFinder(getParcelShopFinderRequest)
        End Function
        
        Public Function getParcelShopFinderAsync(ByVal getParcelShopFinderRequest As getParcelShopFinderRequestType) As System.Threading.Tasks.Task(Of getParcelShopFinderResponseType) Implements DPDCloudService_v1Soap.getParcelShopFinderAsync
            Return MyBase.Channel.getParcelShopFinderAsync(getParcelShopFinderRequest)
        End Function
        
        Public Function getParcelLifeCycle(ByVal getParcelLifeCycleRequest As getParcelLifeCycleRequestType) As getParcelLifeCycleResponseType Implements DPDCloudService_v1Soap.getParcelLifeCycle
            Return MyBase.Channel.getParcelLifeCycle(getParcelLifeCycleRequest)
        End Function
        
        Public Function getParcelLifeCycleAsync(ByVal getParcelLifeCycleRequest As getParcelLifeCycleRequestType) As System.Threading.Tasks.Task(Of getParcelLifeCycleResponseType) Implements DPDCloudService_v1Soap.getParcelLifeCycleAsync
            Return MyBase.Channel.getParcelLifeCycleAsync(getParcelLifeCycleRequest)
        End Function
        
        Public Function getOrderStatus(ByVal getOrderStatusRequest As getOrderStatusRequestType) As getOrderStatusResponseType Implements DPDCloudService_v1Soap.getOrderStatus
            Return MyBase.Channel.getOrderStatus(getOrderStatusRequest)
        End Function
        
        Public Function getOrderStatusAsync(ByVal getOrderStatusRequest As getOrderStatusRequestType) As System.Threading.Tasks.Task(Of getOrderStatusResponseType) Implements DPDCloudService_v1Soap.getOrderStatusAsync
            Return MyBase.Channel.getOrderStatusAsync(getOrderStatusRequest)
        End Function
    End Class
End Namespace
