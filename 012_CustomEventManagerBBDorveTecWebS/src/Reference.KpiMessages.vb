' Defines the message contracts for a set of SOAP service operations, each operation having one
' request class and one response class. Each request class carries one typed request object as its
' only body part. Each response class carries a ResponseErrorHeader in the SOAP header plus one
' typed reply object in the body. All contracts are unwrapped, so body parts sit directly under
' the SOAP Body, and every part uses the same XML namespace. The classes hold no logic: callers
' fill the public fields, directly or through the constructors, and WCF reads and writes those
' fields as messages are sent and received.
Imports System
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Xml.Serialization
Imports System.ComponentModel


''' <summary>
''' Request message whose body is one GlobalChangeSupportsWebUIRequest object. IsWrapped false means
''' WCF writes that object straight into the SOAP Body, with no extra element named after this
''' class, so this class name never appears in the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GlobalChangeSupportsWebUIRequest1
    
    ''' <summary>
    ''' No Name is given, so the body element takes its local name from this field name and its
    ''' namespace from the attribute. Renaming the field therefore changes the XML exchanged with
    ''' the service. Order 0 puts it first among body parts, which only matters if more body members
    ''' are added.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeSupportsWebUIRequest As GlobalChangeSupportsWebUIRequest
    
    ''' <summary>
    ''' Visual Basic drops the implicit parameterless constructor once another constructor is
    ''' declared, so this one is written out to keep New() available. It leaves the body field
    ''' Nothing for the caller to fill later.
    ''' </summary>
    Public Sub New()
        ' Calls the Object constructor, because the class declares no base type of its own.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the only body part in one step. There is no null check, so passing Nothing gives the
    ''' same state as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal GlobalChangeSupportsWebUIRequest As GlobalChangeSupportsWebUIRequest)
        MyBase.New
        ' Me is required here because the parameter has the same name as the field. Without it,
        ' the assignment would target the parameter and the field would stay Nothing.
        Me.GlobalChangeSupportsWebUIRequest = GlobalChangeSupportsWebUIRequest
    End Sub
End Class

''' <summary>
''' Response message for the same operation: error information travels in a SOAP header and the
''' reply travels in the body. The code does not tie one field to the other or require either to be
''' set, so a reader has to check both.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GlobalChangeSupportsWebUIResponse
    
    ''' <summary>
    ''' Maps to a SOAP header element named after this field, in the given namespace. Because it
    ''' lives outside the body, it can be set or left Nothing independently of the reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The only body part of the response, at position 0, with its element name taken from the
    ''' field name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeSupportsWebUIReply As GlobalChangeSupportsWebUIReply
    
    ''' <summary>
    ''' This form leaves both the header and the reply Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes the header first and the reply second. Every response class in this file uses the same
    ''' argument order, so positional calls follow a header-then-body pattern throughout.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal GlobalChangeSupportsWebUIReply As GlobalChangeSupportsWebUIReply)
        MyBase.New
        ' Both assignments need Me because the parameters shadow the fields of the same names.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GlobalChangeSupportsWebUIReply = GlobalChangeSupportsWebUIReply
    End Sub
End Class

''' <summary>
''' Same shape as the other request classes: one unwrapped body part holding an IDMapRequest object.
''' The class name ends in 1, which keeps it distinct from IDMapRequest, the name of both its field
''' and that field's type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class IDMapRequest1
    
    ''' <summary>
    ''' A field may share its name with its type in Visual Basic. Here that name also becomes the
    ''' XML element name of the body part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public IDMapRequest As IDMapRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Leaving the argument Nothing is accepted and simply produces an empty body field.
    ''' </summary>
    Public Sub New(ByVal IDMapRequest As IDMapRequest)
        MyBase.New
        Me.IDMapRequest = IDMapRequest
    End Sub
End Class

''' <summary>
''' Pairs an IDMapReply body with the error header. The header has the same ResponseErrorHeader type
''' in every response class here, so code that inspects errors can treat all operations alike.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class IDMapResponse
    
    ''' <summary>
    ''' Header part carrying error information for this operation. It is a separate SOAP header and
    ''' is not nested inside the reply element.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Body part holding the reply object. Its element name follows the field name because no Name
    ''' is set.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public IDMapReply As IDMapReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both parts as given, with no validation of either argument.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal IDMapReply As IDMapReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.IDMapReply = IDMapReply
    End Sub
End Class

''' <summary>
''' Like every class here, it carries DebuggerStepThrough, so the debugger steps over its
''' constructors, and EditorBrowsable Advanced, which lets editors hide it from member lists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AllProductsExpiredRequest1
    
    ''' <summary>
    ''' The namespace string must match what the service expects character for character, because
    ''' XML names are compared exactly. A mismatch means the element is not recognized as this part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AllProductsExpiredRequest As AllProductsExpiredRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Equivalent to calling New() and then assigning the AllProductsExpiredRequest field.
    ''' </summary>
    Public Sub New(ByVal AllProductsExpiredRequest As AllProductsExpiredRequest)
        MyBase.New
        Me.AllProductsExpiredRequest = AllProductsExpiredRequest
    End Sub
End Class

''' <summary>
''' Response with an AllProductsExpiredReply body and the error header, built the same way as the
''' other response contracts in this file.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AllProductsExpiredResponse
    
    ''' <summary>
    ''' The header and body parts share one namespace, so moving either to another namespace changes
    ''' only that part's XML name.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AllProductsExpiredReply As AllProductsExpiredReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' After this constructor runs, the header and reply fields refer to whatever objects the
    ''' caller passed in.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AllProductsExpiredReply As AllProductsExpiredReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AllProductsExpiredReply = AllProductsExpiredReply
    End Sub
End Class

''' <summary>
''' For example, with a GetInstalledProductListRequest object r, New
''' GetInstalledProductListRequest1(r) yields a message whose SOAP Body holds a single
''' GetInstalledProductListRequest element in the namespace, with no GetInstalledProductListRequest1
''' element around it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetInstalledProductListRequest1
    
    ''' <summary>
    ''' Public field rather than property. Message contract attributes work on either, and callers
    ''' can read and write it directly.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetInstalledProductListRequest As GetInstalledProductListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetInstalledProductListRequest As GetInstalledProductListRequest)
        MyBase.New
        Me.GetInstalledProductListRequest = GetInstalledProductListRequest
    End Sub
End Class

''' <summary>
''' Response for the installed product list. Its body part is typed GetInstalledProductListReply,
''' and the header follows the shared pattern.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetInstalledProductListResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Order 0 is the only body position used here, because headers are not ordered among body
    ''' members.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetInstalledProductListReply As GetInstalledProductListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Example: passing a ResponseErrorHeader h and a reply p sets ResponseErrorHeader to h and
    ''' GetInstalledProductListReply to p. Neither value is checked or changed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal GetInstalledProductListReply As GetInstalledProductListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GetInstalledProductListReply = GetInstalledProductListReply
    End Sub
End Class

''' <summary>
''' Request contract for the installed product count. Its body is a single
''' InstalledProductCountRequest part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class InstalledProductCountRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public InstalledProductCountRequest As InstalledProductCountRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the body part. A caller may also use New() and assign the field afterwards, and both
    ''' give the same object.
    ''' </summary>
    Public Sub New(ByVal InstalledProductCountRequest As InstalledProductCountRequest)
        MyBase.New
        Me.InstalledProductCountRequest = InstalledProductCountRequest
    End Sub
End Class

''' <summary>
''' Response contract for the installed product count, with the error header and an
''' InstalledProductCountReply body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class InstalledProductCountResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public InstalledProductCountReply As InstalledProductCountReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header before the reply. The order has no effect, because the two fields are
    ''' independent.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal InstalledProductCountReply As InstalledProductCountReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.InstalledProductCountReply = InstalledProductCountReply
    End Sub
End Class

''' <summary>
''' Request contract wrapping one ProductIsRequest object as its unwrapped body part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ProductIsRequest1
    
    ''' <summary>
    ''' The element name on the wire is ProductIsRequest, taken from this field name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ProductIsRequest As ProductIsRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ProductIsRequest As ProductIsRequest)
        MyBase.New
        Me.ProductIsRequest = ProductIsRequest
    End Sub
End Class

''' <summary>
''' Response contract carrying a ProductIsReply body alongside the error header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ProductIsResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ProductIsReply As ProductIsReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Accepts Nothing for either argument. In that case the corresponding field stays empty.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ProductIsReply As ProductIsReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ProductIsReply = ProductIsReply
    End Sub
End Class

''' <summary>
''' Request contract whose body is one UnlockModuleRequest part, using the same namespace as every
''' other part here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UnlockModuleRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UnlockModuleRequest As UnlockModuleRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal UnlockModuleRequest As UnlockModuleRequest)
        MyBase.New
        Me.UnlockModuleRequest = UnlockModuleRequest
    End Sub
End Class

''' <summary>
''' Response contract for the unlock operation. Its error header and UnlockModuleReply body are two
''' separate parts.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UnlockModuleResponse
    
    ''' <summary>
    ''' Being a header, this part can carry data for the caller even when the UnlockModuleReply
    ''' field is Nothing, because the code keeps the two fields independent.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UnlockModuleReply As UnlockModuleReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UnlockModuleReply As UnlockModuleReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UnlockModuleReply = UnlockModuleReply
    End Sub
End Class

''' <summary>
''' Request contract holding one UpdateProductsListRequest as its only body part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UpdateProductsListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UpdateProductsListRequest As UpdateProductsListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal UpdateProductsListRequest As UpdateProductsListRequest)
        MyBase.New
        Me.UpdateProductsListRequest = UpdateProductsListRequest
    End Sub
End Class

''' <summary>
''' Response contract with the error header and an UpdateProductsListReply body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UpdateProductsListResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UpdateProductsListReply As UpdateProductsListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Positional order is header first, then UpdateProductsListReply, matching every other
    ''' response constructor in this file.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UpdateProductsListReply As UpdateProductsListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UpdateProductsListReply = UpdateProductsListReply
    End Sub
End Class

''' <summary>
''' Request contract for KPI dashboard metadata. Its body is one KpiDashboardGetMetaDataRequest
''' part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiDashboardGetMetaDataRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiDashboardGetMetaDataRequest As KpiDashboardGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiDashboardGetMetaDataRequest As KpiDashboardGetMetaDataRequest)
        MyBase.New
        Me.KpiDashboardGetMetaDataRequest = KpiDashboardGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Response contract returning a KpiDashboardGetMetaDataReply body together with the error header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiDashboardGetMetaDataResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiDashboardGetMetaDataReply As KpiDashboardGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiDashboardGetMetaDataReply As KpiDashboardGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiDashboardGetMetaDataReply = KpiDashboardGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Request contract for saving a KPI dashboard. The KpiDashboardSaveRequest object is the only body
''' part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiDashboardSaveRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiDashboardSaveRequest As KpiDashboardSaveRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiDashboardSaveRequest As KpiDashboardSaveRequest)
        MyBase.New
        Me.KpiDashboardSaveRequest = KpiDashboardSaveRequest
    End Sub
End Class

''' <summary>
''' Response contract for the dashboard save, with the error header and a KpiDashboardSaveReply
''' body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiDashboardSaveResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiDashboardSaveReply As KpiDashboardSaveReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the header and the save reply exactly as passed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiDashboardSaveReply As KpiDashboardSaveReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiDashboardSaveReply = KpiDashboardSaveReply
    End Sub
End Class

''' <summary>
''' Request contract for KPI metadata. Its single body part is a KpiGetMetaDataRequest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiGetMetaDataRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetMetaDataRequest As KpiGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiGetMetaDataRequest As KpiGetMetaDataRequest)
        MyBase.New
        Me.KpiGetMetaDataRequest = KpiGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Response contract for KPI metadata, pairing the error header with a KpiGetMetaDataReply body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiGetMetaDataResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetMetaDataReply As KpiGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiGetMetaDataReply As KpiGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiGetMetaDataReply = KpiGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Request contract for the KPI tree. Its single unwrapped body part is a KpiGetTreeRequest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiGetTreeRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetTreeRequest As KpiGetTreeRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiGetTreeRequest As KpiGetTreeRequest)
        MyBase.New
        Me.KpiGetTreeRequest = KpiGetTreeRequest
    End Sub
End Class

''' <summary>
''' Response contract for the KPI tree, carrying a KpiGetTreeReply body and the error header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiGetTreeResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetTreeReply As KpiGetTreeReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiGetTreeReply As KpiGetTreeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiGetTreeReply = KpiGetTreeReply
    End Sub
End Class

''' <summary>
''' Request contract for deleting a KPI instance. The KpiInstanceDeleteRequest object is the only
''' body part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceDeleteRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceDeleteRequest As KpiInstanceDeleteRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiInstanceDeleteRequest As KpiInstanceDeleteRequest)
        MyBase.New
        Me.KpiInstanceDeleteRequest = KpiInstanceDeleteRequest
    End Sub
End Class

''' <summary>
''' Response contract for the delete operation, with the error header and a KpiInstanceDeleteReply
''' body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceDeleteResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceDeleteReply As KpiInstanceDeleteReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceDeleteReply As KpiInstanceDeleteReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceDeleteReply = KpiInstanceDeleteReply
    End Sub
End Class

''' <summary>
''' Request contract whose body is one KpiInstanceGetDynamicGoalValueRequest part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetDynamicGoalValueRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetDynamicGoalValueRequest As KpiInstanceGetDynamicGoalValueRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiInstanceGetDynamicGoalValueRequest As KpiInstanceGetDynamicGoalValueRequest)
        MyBase.New
        Me.KpiInstanceGetDynamicGoalValueRequest = KpiInstanceGetDynamicGoalValueRequest
    End Sub
End Class

''' <summary>
''' Response contract pairing the error header with a KpiInstanceGetDynamicGoalValueReply body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetDynamicGoalValueResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetDynamicGoalValueReply As KpiInstanceGetDynamicGoalValueReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceGetDynamicGoalValueReply As KpiInstanceGetDynamicGoalValueReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceGetDynamicGoalValueReply = KpiInstanceGetDynamicGoalValueReply
    End Sub
End Class

''' <summary>
''' Request contract for looking up a KPI instance ID by name. Its body is one
''' KpiInstanceGetIDByNameRequest part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetIDByNameRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetIDByNameRequest As KpiInstanceGetIDByNameRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiInstanceGetIDByNameRequest As KpiInstanceGetIDByNameRequest)
        MyBase.New
        Me.KpiInstanceGetIDByNameRequest = KpiInstanceGetIDByNameRequest
    End Sub
End Class

''' <summary>
''' Response contract for that lookup, with the error header and a KpiInstanceGetIDByNameReply body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetIDByNameResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetIDByNameReply As KpiInstanceGetIDByNameReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceGetIDByNameReply As KpiInstanceGetIDByNameReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceGetIDByNameReply = KpiInstanceGetIDByNameReply
    End Sub
End Class

''' <summary>
''' Request contract whose only body part is a KpiInstanceGetListByKpiCatalogIDRequest, following
''' the same unwrapped single-part layout as every request above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetListByKpiCatalogIDRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetListByKpiCatalogIDRequest As KpiInstanceGetListByKpiCatalogIDRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiInstanceGetListByKpiCatalogIDRequest As KpiInstanceGetListByKpiCatalogIDRequest)
        MyBase.New
        Me.KpiInstanceGetListByKpiCatalogIDRequest = KpiInstanceGetListByKpiCatalogIDRequest
    End Sub
End Class

''' <summary>
''' Last response contract in this file. It carries the error header and a
''' KpiInstanceGetListByKpiCatalogIDReply body, in the same header-plus-body layout as the others.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetListByKpiCatalogIDResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetListByKpiCatalogIDReply As KpiInstanceGetListByKpiCatalogIDReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Same header-then-reply argument order as the other response constructors. Both fields are
    ''' set directly from the arguments.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceGetListByKpiCatalogIDReply As KpiInstanceGetListByKpiCatalogIDReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceGetListByKpiCatalogIDReply = KpiInstanceGetListByKpiCatalogIDReply
    End Sub
End Class
