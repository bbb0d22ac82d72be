' Sends an add-form request to the web API from a workflow step. Execute reads its inputs from the
' activity context and copies them into a request created by the provider. It then calls the
' service's AddForm and writes the reply's form instance id, title, instance object and form HTML
' into the out arguments. CreateDataFormInstance, DisableFormInteraction and PropertyList are
' optional and are copied only when bound; the other inputs are read every time.
Imports System.Activities
Imports System.ComponentModel.Design
Imports System.Drawing
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

<ToolboxBitmap(GetType(AddForm), "dataFormProcessActivity.Toolbox.png")>
Public Class AddForm
    Inherits CodeActivity

    Public Property CreateDataFormInstance() As InArgument(Of Boolean)
    Public Property TableId() As InArgument(Of Guid)
        Get
            Return _TableId
        End Get
        Set(ByVal value As InArgument(Of Guid))
            _TableId = Value
        End Set
    End Property
    Private _TableId As InArgument(Of Guid)
    Public Property DataFormId() As InArgument(Of Guid)
    Public Property DataFormInstanceId() As InArgument(Of Guid)
    Public Property Mode() As InArgument(Of String)
    Public Property DisableFormInteraction() As InArgument(Of Boolean)

    Public Property PropertyList As InArgument(Of String)
        Get
            Return _PropertyList
        End Get
        Set(ByVal value As InArgument(Of String))
            _PropertyList = Value
        End Set
    End Property
    Private _PropertyList As InArgument(Of String)

    Protected Overrides Sub Execute(context As CodeActivityContext)
        Dim service As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)
        Dim req As AddFormRequest = service.CreateRequest(Of AddFormRequest)()

        req.TableId = TableId.Get(context)
        req.DataFormId = DataFormId.Get(context)
        req.DataFormInstanceId = DataFormInstanceId.Get(context)
        req.Mode = Mode.Get(context)

        ' An unbound CreateDataFormInstance sets the request field to Nothing instead of reading a
        ' value from the context.
        If CreateDataFormInstance Is Nothing Then
            req.CreateDataFormInstance = Nothing
        Else
            req.CreateDataFormInstance = CreateDataFormInstance.Get(context)
        End If

        ' When DisableFormInteraction or PropertyList is unbound, its request field keeps whatever
        ' value CreateRequest gave it.
        If DisableFormInteraction IsNot Nothing Then req.DisableFormInteraction = DisableFormInteraction.Get(context)

        If PropertyList IsNot Nothing Then
            req.PropertyList = PropertyList.Get(context)
        End If

        Dim reply As AddFormReply = service.CreateDorveTecWebService.AddForm(req)

        ' All four outputs come from the single reply: the instance id and title are copied out of
        ' FormInstance, and the FormInstance object is also passed on whole.
        Me.InstanceId.Set(context, reply.FormInstance.FormInstanceId)
        Me.Title.Set(context, reply.FormInstance.Title)
        Me.FormInstance.Set(context, reply.FormInstance)

        Me.FormHtml.Set(context, reply.FormHtml)
    End Sub

    ''' <summary>
    ''' RequiredArgument makes workflow validation reject an AddForm whose InstanceId is not bound
    ''' to a target.
    ''' </summary>
    <RequiredArgument>
    Public Property InstanceId() As OutArgument(Of Guid)

    Public Property [Title]() As OutArgument(Of String)
    Public Property FormHtml As OutArgument(Of String)
    Public Property FormInstance As OutArgument(Of DataFormGetReplyFormInstance)
End Class
