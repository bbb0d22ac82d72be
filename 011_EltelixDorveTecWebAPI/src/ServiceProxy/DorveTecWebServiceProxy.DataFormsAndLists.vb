' Exposes a set of remote SOAP operations as typed methods on a SoapHttpClientProtocol client, and
' every operation is built the same way. The synchronous function serializes its single request
' object and blocks in Invoke until the reply element is deserialized. It then returns the first
' result cast to the reply type, and its attributes fix the SOAPAction, the bare literal body
' layout and an output header. The Begin and End pair runs the same exchange through BeginInvoke
' and EndInvoke, which find that attributed function by the same name string, so a Begin call must
' be finished by the matching End call with the IAsyncResult it returned. Every operation writes
' its response header into the instance member ResponseErrorHeaderValue, so all calls made through
' one proxy instance share that member.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ServiceProxy
Partial Public Class DorveTecWebService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

#Region "Public Class Fields"

#End Region

#Region "ConfigurationDataInformation"

    ''' <summary>
    ''' Bare parameter style puts the request object directly in the SOAP body with no wrapper
    ''' element named after the method. The parameter attribute gives no element name, so the
    ''' element name on the wire is the parameter name. Renaming the parameter changes the message.
    ''' With these attributes the request body is a ConfigurationDataInformationRequest element in
    ''' namespace Eltelix.DorveTec.WebService.API.1. The SOAPAction is
    ''' "Eltelix.DorveTec.WebService.API.1/ConfigurationDataInformation". The reply body must be a
    ''' ConfigurationDataInformationReply element in the same namespace. Literal use means the types
    ''' are serialized as plain schema XML with no SOAP encoding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ConfigurationDataInformation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function ConfigurationDataInformation(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ConfigurationDataInformationRequest As ConfigurationDataInformationRequest) As <System.Xml.Serialization.XmlElementAttribute("ConfigurationDataInformationReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ConfigurationDataInformationReply
        ' Invoke finds this method's SOAP attributes by matching the string against a method name
        ' on this class, so the literal must equal the function name exactly. A mismatch throws
        ' ArgumentException before any request is sent. The call blocks until the reply arrives,
        ' and a SOAP fault from the service surfaces as a SoapException instead of a reply object.
        Dim results() As Object = Me.Invoke("ConfigurationDataInformation", New Object() {ConfigurationDataInformationRequest})
        ' Invoke returns the return value first, followed by any ByRef values. This operation has
        ' none, so the array holds one element, for example {reply}, and index 0 is the
        ' deserialized reply. CType on a Nothing entry yields Nothing instead of throwing.
        Return CType(results(0), ConfigurationDataInformationReply)
    End Function

    ''' <summary>
    ''' Starts the same exchange without blocking. The Begin and End members carry no SOAP
    ''' attributes of their own, so they take the message shape, action and output header from the
    ''' synchronous ConfigurationDataInformation found by name.
    ''' </summary>
    Public Function BeginConfigurationDataInformation(ByVal ConfigurationDataInformationRequest As ConfigurationDataInformationRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback may be Nothing, in which case completion is observed by waiting on or
        ' polling the returned IAsyncResult. asyncState is handed back unchanged through
        ' IAsyncResult.AsyncState.
        Return Me.BeginInvoke("ConfigurationDataInformation", New Object() {ConfigurationDataInformationRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Needs the IAsyncResult that BeginConfigurationDataInformation returned on this same
    ''' instance, and blocks if that call has not finished yet.
    ''' </summary>
    Public Function EndConfigurationDataInformation(ByVal asyncResult As System.IAsyncResult) As ConfigurationDataInformationReply
        ' EndInvoke rethrows any failure of the background call here, SOAP faults included, so
        ' errors from an asynchronous request appear only when this line runs.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result array has the same one-element layout as the synchronous call, so index 0 is
        ' the reply.
        Return CType(results(0), ConfigurationDataInformationReply)
    End Function

#End Region

#Region "ConfigurationDataList"

    ''' <summary>
    ''' After each response the framework stores the header into the instance member named by the
    ''' string ResponseErrorHeaderValue, so read it right after this call and before another call on
    ''' the same proxy. The SOAPAction here is the service namespace, a slash and the operation
    ''' name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ConfigurationDataList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function ConfigurationDataList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ConfigurationDataListRequest As ConfigurationDataListRequest) As <System.Xml.Serialization.XmlElementAttribute("ConfigurationDataListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ConfigurationDataListReply
        ' The array must match the declared parameter list in count and order; with one parameter
        ' it holds just the request, which the serializer writes as the
        ' ConfigurationDataListRequest element.
        Dim results() As Object = Me.Invoke("ConfigurationDataList", New Object() {ConfigurationDataListRequest})
        ' The return attribute fixes the expected body element as ConfigurationDataListReply in
        ' the service namespace, and the serializer reads that element into the object cast here.
        Return CType(results(0), ConfigurationDataListReply)
    End Function

    ''' <summary>
    ''' Returns as soon as the request is queued; the reply is only reachable through
    ''' EndConfigurationDataList.
    ''' </summary>
    Public Function BeginConfigurationDataList(ByVal ConfigurationDataListRequest As ConfigurationDataListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConfigurationDataList", New Object() {ConfigurationDataListRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' One End call per Begin call; the IAsyncResult ties the two together, not the request object.
    ''' </summary>
    Public Function EndConfigurationDataList(ByVal asyncResult As System.IAsyncResult) As ConfigurationDataListReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ConfigurationDataListReply)
    End Function

#End Region

#Region "CountryGetFormats"

    ''' <summary>
    ''' Element and action names follow the operation name. The request element is
    ''' CountryGetFormatsRequest (from the parameter name), the reply element is
    ''' CountryGetFormatsReply, and the action ends in /CountryGetFormats.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CountryGetFormats", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function CountryGetFormats(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CountryGetFormatsRequest As CountryGetFormatsRequest) As <System.Xml.Serialization.XmlElementAttribute("CountryGetFormatsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CountryGetFormatsReply
        ' Renaming the function CountryGetFormats means changing this string and the one in
        ' BeginCountryGetFormats as well, since both locate the attributed method through it.
        Dim results() As Object = Me.Invoke("CountryGetFormats", New Object() {CountryGetFormatsRequest})
        ' Nothing in this method inspects ResponseErrorHeaderValue, so a reply can be returned
        ' while that header carries data the caller must check separately.
        Return CType(results(0), CountryGetFormatsReply)
    End Function

    ''' <summary>
    ''' The callback can run on a different thread than the one that called Begin, so code in it
    ''' must not assume the caller's thread.
    ''' </summary>
    Public Function BeginCountryGetFormats(ByVal CountryGetFormatsRequest As CountryGetFormatsRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CountryGetFormats", New Object() {CountryGetFormatsRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Calling this before completion blocks the calling thread, which gives the same wait as the
    ''' synchronous CountryGetFormats.
    ''' </summary>
    Public Function EndCountryGetFormats(ByVal asyncResult As System.IAsyncResult) As CountryGetFormatsReply
        ' The response header is written into the instance member by the time the result is
        ' available here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), CountryGetFormatsReply)
    End Function

#End Region

#Region "CountryStateGetID"

    ''' <summary>
    ''' The SOAPAction is "Eltelix.DorveTec.WebService.API.1/CountryStateGetID". Both the action
    ''' prefix and the element namespaces must keep matching the service's namespace string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CountryStateGetID", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function CountryStateGetID(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CountryStateGetIDRequest As CountryStateGetIDRequest) As <System.Xml.Serialization.XmlElementAttribute("CountryStateGetIDReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CountryStateGetIDReply
        ' The whole request object is serialized into the body as the CountryStateGetIDRequest
        ' element, and its values become child elements according to its XML serialization
        ' attributes.
        Dim results() As Object = Me.Invoke("CountryStateGetID", New Object() {CountryStateGetIDRequest})
        ' If the body yields no reply object, the cast passes Nothing through, so callers should
        ' test the result before reading it.
        Return CType(results(0), CountryStateGetIDReply)
    End Function

    ''' <summary>
    ''' The operation name string must stay identical to the one in CountryStateGetID for the
    ''' asynchronous path to use the same message definition.
    ''' </summary>
    Public Function BeginCountryStateGetID(ByVal CountryStateGetIDRequest As CountryStateGetIDRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CountryStateGetID", New Object() {CountryStateGetIDRequest}, callback, asyncState)
    End Function

    Public Function EndCountryStateGetID(ByVal asyncResult As System.IAsyncResult) As CountryStateGetIDReply
        ' Exceptions recorded during the background call are raised from this EndInvoke.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), CountryStateGetIDReply)
    End Function

#End Region

#Region "CreditCardVault"

    ''' <summary>
    ''' CreditCardVault uses the same document/literal bare binding and output header as the other
    ''' operations, so its request and reply are plain XML elements in the service namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CreditCardVault", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function CreditCardVault(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CreditCardVaultRequest As CreditCardVaultRequest) As <System.Xml.Serialization.XmlElementAttribute("CreditCardVaultReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CreditCardVaultReply
        ' The request travels as serialized XML in the body under the proxy's current Url,
        ' credentials and other settings inherited from the base class at the moment of the call.
        Dim results() As Object = Me.Invoke("CreditCardVault", New Object() {CreditCardVaultRequest})
        ' The reply type's deserialized object is returned as is; no field is checked here.
        Return CType(results(0), CreditCardVaultReply)
    End Function

    ''' <summary>
    ''' Any state the callback needs, such as the original request, can travel in asyncState and be
    ''' read back from IAsyncResult.AsyncState.
    ''' </summary>
    Public Function BeginCreditCardVault(ByVal CreditCardVaultRequest As CreditCardVaultRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CreditCardVault", New Object() {CreditCardVaultRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Passing an IAsyncResult from a different operation's Begin call leads EndInvoke to return
    ''' that operation's results, and the cast below would then fail with InvalidCastException.
    ''' </summary>
    Public Function EndCreditCardVault(ByVal asyncResult As System.IAsyncResult) As CreditCardVaultReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), CreditCardVaultReply)
    End Function

#End Region

#Region "CurrencyExchangeRateGet"

    ''' <summary>
    ''' The action ends in /CurrencyExchangeRateGet, and the reply element is
    ''' CurrencyExchangeRateGetReply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CurrencyExchangeRateGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function CurrencyExchangeRateGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CurrencyExchangeRateGetRequest As CurrencyExchangeRateGetRequest) As <System.Xml.Serialization.XmlElementAttribute("CurrencyExchangeRateGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CurrencyExchangeRateGetReply
        ' Invoke waits at most the inherited Timeout, 100000 milliseconds unless it is changed on
        ' the proxy. A timeout or an HTTP-level failure surfaces as a WebException, not as a
        ' SoapException.
        Dim results() As Object = Me.Invoke("CurrencyExchangeRateGet", New Object() {CurrencyExchangeRateGetRequest})
        Return CType(results(0), CurrencyExchangeRateGetReply)
    End Function

    Public Function BeginCurrencyExchangeRateGet(ByVal CurrencyExchangeRateGetRequest As CurrencyExchangeRateGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request object is captured in the parameter array at this point; it is serialized
        ' while the asynchronous call proceeds, so changing it before End returns can affect what
        ' is sent.
        Return Me.BeginInvoke("CurrencyExchangeRateGet", New Object() {CurrencyExchangeRateGetRequest}, callback, asyncState)
    End Function

    Public Function EndCurrencyExchangeRateGet(ByVal asyncResult As System.IAsyncResult) As CurrencyExchangeRateGetReply
        ' The result array from EndInvoke has the same layout as from Invoke: the return value at
        ' index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), CurrencyExchangeRateGetReply)
    End Function

#End Region

#Region "CurrencyExchangeRateGetLatest"

    ''' <summary>
    ''' The SOAPAction is "Eltelix.DorveTec.WebService.API.1/CurrencyExchangeRateGetLatest". This is
    ''' matched as a whole string, not as an extension of CurrencyExchangeRateGet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CurrencyExchangeRateGetLatest", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function CurrencyExchangeRateGetLatest(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CurrencyExchangeRateGetLatestRequest As CurrencyExchangeRateGetLatestRequest) As <System.Xml.Serialization.XmlElementAttribute("CurrencyExchangeRateGetLatestReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CurrencyExchangeRateGetLatestReply
        ' Renaming CurrencyExchangeRateGetLatest requires changing this literal together with the
        ' SOAPAction attribute and the literal in BeginCurrencyExchangeRateGetLatest.
        Dim results() As Object = Me.Invoke("CurrencyExchangeRateGetLatest", New Object() {CurrencyExchangeRateGetLatestRequest})
        ' The reply element expected is CurrencyExchangeRateGetLatestReply, so a reply shaped for
        ' CurrencyExchangeRateGet would not be read into this type.
        Return CType(results(0), CurrencyExchangeRateGetLatestReply)
    End Function

    Public Function BeginCurrencyExchangeRateGetLatest(ByVal CurrencyExchangeRateGetLatestRequest As CurrencyExchangeRateGetLatestRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Like every Begin member here, it only starts the exchange; the response header is not in
        ' ResponseErrorHeaderValue until the call completes.
        Return Me.BeginInvoke("CurrencyExchangeRateGetLatest", New Object() {CurrencyExchangeRateGetLatestRequest}, callback, asyncState)
    End Function

    Public Function EndCurrencyExchangeRateGetLatest(ByVal asyncResult As System.IAsyncResult) As CurrencyExchangeRateGetLatestReply
        ' EndInvoke surfaces any failure here, so wrapping only the Begin call in error handling
        ' misses faults.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), CurrencyExchangeRateGetLatestReply)
    End Function

#End Region

#Region "CurrencyGet"

    ''' <summary>
    ''' The action ends in /CurrencyGet, the request element is CurrencyGetRequest and the reply
    ''' element is CurrencyGetReply, all in the service namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CurrencyGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function CurrencyGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CurrencyGetRequest As CurrencyGetRequest) As <System.Xml.Serialization.XmlElementAttribute("CurrencyGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CurrencyGetReply
        ' The proxy instance is the only state the call uses besides its argument, so concurrent
        ' calls on one instance still share ResponseErrorHeaderValue.
        Dim results() As Object = Me.Invoke("CurrencyGet", New Object() {CurrencyGetRequest})
        Return CType(results(0), CurrencyGetReply)
    End Function

    ''' <summary>
    ''' Returns an IAsyncResult whose completion can be awaited through its AsyncWaitHandle when no
    ''' callback is given.
    ''' </summary>
    Public Function BeginCurrencyGet(ByVal CurrencyGetRequest As CurrencyGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CurrencyGet", New Object() {CurrencyGetRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' The matching End call for BeginCurrencyGet; it returns the same reply type as the
    ''' synchronous CurrencyGet.
    ''' </summary>
    Public Function EndCurrencyGet(ByVal asyncResult As System.IAsyncResult) As CurrencyGetReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), CurrencyGetReply)
    End Function

#End Region

#Region "DashboardGetMetaData"

    ''' <summary>
    ''' The action ends in /DashboardGetMetaData, and the body is a DashboardGetMetaDataRequest
    ''' element going out and a DashboardGetMetaDataReply element coming back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DashboardGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DashboardGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DashboardGetMetaDataRequest As DashboardGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("DashboardGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DashboardGetMetaDataReply
        ' The array has one element, so the wire message has exactly one body element for the
        ' request.
        Dim results() As Object = Me.Invoke("DashboardGetMetaData", New Object() {DashboardGetMetaDataRequest})
        Return CType(results(0), DashboardGetMetaDataReply)
    End Function

    ''' <summary>
    ''' The operation name string here must match the synchronous function's name and not the Begin
    ''' method's own name.
    ''' </summary>
    Public Function BeginDashboardGetMetaData(ByVal DashboardGetMetaDataRequest As DashboardGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DashboardGetMetaData", New Object() {DashboardGetMetaDataRequest}, callback, asyncState)
    End Function

    Public Function EndDashboardGetMetaData(ByVal asyncResult As System.IAsyncResult) As DashboardGetMetaDataReply
        ' Faults raised by the service during the background call are thrown here as
        ' SoapException.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), DashboardGetMetaDataReply)
    End Function

#End Region

#Region "DataFormGetDropDownValueList"

    ''' <summary>
    ''' The action ends in /DataFormGetDropDownValueList, and the output header attribute binds the
    ''' same ResponseErrorHeaderValue member as every other operation in this class.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataFormGetDropDownValueList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DataFormGetDropDownValueList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataFormGetDropDownValueListRequest As DataFormGetDropDownValueListRequest) As <System.Xml.Serialization.XmlElementAttribute("DataFormGetDropDownValueListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataFormGetDropDownValueListReply
        ' A SOAP fault stops the method here with a SoapException, so the return line runs only
        ' for a successful reply.
        Dim results() As Object = Me.Invoke("DataFormGetDropDownValueList", New Object() {DataFormGetDropDownValueListRequest})
        Return CType(results(0), DataFormGetDropDownValueListReply)
    End Function

    Public Function BeginDataFormGetDropDownValueList(ByVal DataFormGetDropDownValueListRequest As DataFormGetDropDownValueListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' callback and asyncState pass straight through to BeginInvoke without inspection.
        Return Me.BeginInvoke("DataFormGetDropDownValueList", New Object() {DataFormGetDropDownValueListRequest}, callback, asyncState)
    End Function

    Public Function EndDataFormGetDropDownValueList(ByVal asyncResult As System.IAsyncResult) As DataFormGetDropDownValueListReply
        ' Blocks until the call finishes if it has not already completed.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), DataFormGetDropDownValueListReply)
    End Function

#End Region

#Region "DataFormInstanceGetMetaData"

    ''' <summary>
    ''' The request element is named DataFormInstanceGetMetaDataRequest because of the parameter
    ''' name, so renaming the parameter changes the message.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataFormInstanceGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DataFormInstanceGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataFormInstanceGetMetaDataRequest As DataFormInstanceGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("DataFormInstanceGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataFormInstanceGetMetaDataReply
        ' The method name string is the lookup key into the attributes of this class; it does not
        ' appear on the wire except through the attributes it selects.
        Dim results() As Object = Me.Invoke("DataFormInstanceGetMetaData", New Object() {DataFormInstanceGetMetaDataRequest})
        Return CType(results(0), DataFormInstanceGetMetaDataReply)
    End Function

    ''' <summary>
    ''' Starts the same exchange as DataFormInstanceGetMetaData without waiting for the reply.
    ''' </summary>
    Public Function BeginDataFormInstanceGetMetaData(ByVal DataFormInstanceGetMetaDataRequest As DataFormInstanceGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DataFormInstanceGetMetaData", New Object() {DataFormInstanceGetMetaDataRequest}, callback, asyncState)
    End Function

    Public Function EndDataFormInstanceGetMetaData(ByVal asyncResult As System.IAsyncResult) As DataFormInstanceGetMetaDataReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Returns the reply at index 0, or Nothing if the result is empty.
        Return CType(results(0), DataFormInstanceGetMetaDataReply)
    End Function

#End Region

#Region "DataFormLoad"

    ''' <summary>
    ''' The action ends in /DataFormLoad, and the reply is read from a DataFormLoadReply element in
    ''' the service namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataFormLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DataFormLoad(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataFormLoadRequest As DataFormLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("DataFormLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataFormLoadReply
        ' This call blocks for up to the proxy Timeout, and the header member is updated once the
        ' response is processed.
        Dim results() As Object = Me.Invoke("DataFormLoad", New Object() {DataFormLoadRequest})
        Return CType(results(0), DataFormLoadReply)
    End Function

    ''' <summary>
    ''' The operation name string must stay identical to the synchronous DataFormLoad for the
    ''' asynchronous path to use the same message definition.
    ''' </summary>
    Public Function BeginDataFormLoad(ByVal DataFormLoadRequest As DataFormLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DataFormLoad", New Object() {DataFormLoadRequest}, callback, asyncState)
    End Function

    Public Function EndDataFormLoad(ByVal asyncResult As System.IAsyncResult) As DataFormLoadReply
        ' EndInvoke needs the IAsyncResult produced by BeginDataFormLoad on this instance.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), DataFormLoadReply)
    End Function

#End Region

#Region "DataFormSave"

    ''' <summary>
    ''' The action ends in /DataFormSave, with DataFormSaveRequest and DataFormSaveReply as the body
    ''' elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataFormSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DataFormSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataFormSaveRequest As DataFormSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("DataFormSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataFormSaveReply
        ' An exception from Invoke leaves the reply unknown to the caller, because nothing in this
        ' method retries or recovers.
        Dim results() As Object = Me.Invoke("DataFormSave", New Object() {DataFormSaveRequest})
        Return CType(results(0), DataFormSaveReply)
    End Function

    Public Function BeginDataFormSave(ByVal DataFormSaveRequest As DataFormSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request reference is stored in the parameter array for serialization while the call
        ' runs in the background.
        Return Me.BeginInvoke("DataFormSave", New Object() {DataFormSaveRequest}, callback, asyncState)
    End Function

    Public Function EndDataFormSave(ByVal asyncResult As System.IAsyncResult) As DataFormSaveReply
        ' Failures of the background call are rethrown here, not in BeginDataFormSave.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), DataFormSaveReply)
    End Function

#End Region

#Region "DataFormSupportsWebUI"

    ''' <summary>
    ''' The action ends in /DataFormSupportsWebUI, and the reply element DataFormSupportsWebUIReply
    ''' is fixed by the return attribute.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataFormSupportsWebUI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DataFormSupportsWebUI(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataFormSupportsWebUIRequest As DataFormSupportsWebUIRequest) As <System.Xml.Serialization.XmlElementAttribute("DataFormSupportsWebUIReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataFormSupportsWebUIReply
        ' The name string matches the function name, so Invoke picks up this method's attributes.
        Dim results() As Object = Me.Invoke("DataFormSupportsWebUI", New Object() {DataFormSupportsWebUIRequest})
        Return CType(results(0), DataFormSupportsWebUIReply)
    End Function

    ''' <summary>
    ''' Returns immediately; EndDataFormSupportsWebUI collects the reply.
    ''' </summary>
    Public Function BeginDataFormSupportsWebUI(ByVal DataFormSupportsWebUIRequest As DataFormSupportsWebUIRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DataFormSupportsWebUI", New Object() {DataFormSupportsWebUIRequest}, callback, asyncState)
    End Function

    Public Function EndDataFormSupportsWebUI(ByVal asyncResult As System.IAsyncResult) As DataFormSupportsWebUIReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast expects index 0 to hold the DataFormSupportsWebUIReply object deserialized from
        ' the reply element.
        Return CType(results(0), DataFormSupportsWebUIReply)
    End Function

#End Region

#Region "DataListGetMetaData"

    ''' <summary>
    ''' The action ends in /DataListGetMetaData and is distinct from the /SimpleDataListGetMetaData
    ''' action further down.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataListGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DataListGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataListGetMetaDataRequest As DataListGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("DataListGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataListGetMetaDataReply
        ' Both the request element name and the reply element name come from this method's
        ' attributes, which Invoke finds through this string.
        Dim results() As Object = Me.Invoke("DataListGetMetaData", New Object() {DataListGetMetaDataRequest})
        Return CType(results(0), DataListGetMetaDataReply)
    End Function

    ''' <summary>
    ''' Shares the message definition of DataListGetMetaData through the name string passed to
    ''' BeginInvoke.
    ''' </summary>
    Public Function BeginDataListGetMetaData(ByVal DataListGetMetaDataRequest As DataListGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DataListGetMetaData", New Object() {DataListGetMetaDataRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' The paired End call; it blocks until the exchange started by BeginDataListGetMetaData
    ''' completes.
    ''' </summary>
    Public Function EndDataListGetMetaData(ByVal asyncResult As System.IAsyncResult) As DataListGetMetaDataReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), DataListGetMetaDataReply)
    End Function

#End Region

#Region "DataListLoadMore"

    ''' <summary>
    ''' The action ends in /DataListLoadMore, with DataListLoadMoreRequest and DataListLoadMoreReply
    ''' as the body elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataListLoadMore", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function DataListLoadMore(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataListLoadMoreRequest As DataListLoadMoreRequest) As <System.Xml.Serialization.XmlElementAttribute("DataListLoadMoreReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataListLoadMoreReply
        ' Each call is a separate request: this code keeps no state between calls other than the
        ' header member on the instance.
        Dim results() As Object = Me.Invoke("DataListLoadMore", New Object() {DataListLoadMoreRequest})
        Return CType(results(0), DataListLoadMoreReply)
    End Function

    Public Function BeginDataListLoadMore(ByVal DataListLoadMoreRequest As DataListLoadMoreRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' callback, when given, receives the IAsyncResult to pass to EndDataListLoadMore.
        Return Me.BeginInvoke("DataListLoadMore", New Object() {DataListLoadMoreRequest}, callback, asyncState)
    End Function

    Public Function EndDataListLoadMore(ByVal asyncResult As System.IAsyncResult) As DataListLoadMoreReply
        ' Rethrows any SoapException or WebException from the background call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), DataListLoadMoreReply)
    End Function

#End Region

#Region "SimpleDataListGetMetaData"

    ''' <summary>
    ''' The SOAPAction is "Eltelix.DorveTec.WebService.API.1/SimpleDataListGetMetaData", a separate
    ''' operation from DataListGetMetaData with its own request and reply types.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SimpleDataListGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
    Public Function SimpleDataListGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SimpleDataListGetMetaDataRequest As SimpleDataListGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("SimpleDataListGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SimpleDataListGetMetaDataReply
        ' The name string must match SimpleDataListGetMetaData exactly; DataListGetMetaData would
        ' select a different attributed method and a different reply type.
        Dim results() As Object = Me.Invoke("SimpleDataListGetMetaData", New Object() {SimpleDataListGetMetaDataRequest})
        ' The single-element result array puts the SimpleDataListGetMetaDataReply object at index
        ' 0.
        Return CType(results(0), SimpleDataListGetMetaDataReply)
    End Function

    Public Function BeginSimpleDataListGetMetaData(ByVal SimpleDataListGetMetaDataRequest As SimpleDataListGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same name string as the synchronous method, so the same SOAPAction and element
        ' names apply.
        Return Me.BeginInvoke("SimpleDataListGetMetaData", New Object() {SimpleDataListGetMetaDataRequest}, callback, asyncState)
    End Function

    Public Function EndSimpleDataListGetMetaData(ByVal asyncResult As System.IAsyncResult) As SimpleDataListGetMetaDataReply
        ' EndInvoke returns the same result layout as Invoke, so index 0 holds the reply or
        ' Nothing.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), SimpleDataListGetMetaDataReply)
    End Function

#End Region

End Class
End Namespace
