' Workflow activity that sends an email to an application user through the web API and reports
' whether it was sent. Execute copies the subject, body, user identifiers and link page settings
' into a request from the provider. It maps the optional Importance to the service's enum and
' calls EmailSendToAppUser. Finally it writes the reply's not-sent flag, reason text and reason
' code into the out arguments.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities.Validation


<Designer(GetType(EmailSendToAppUserDesigner))>
<ActivityToolboxInfo(GetType(EmailSendToAppUser), "Eltelix.DorveTec.Workflow.CatalogActivities.send_emailToolbox.png")>
Public Class EmailSendToAppUser
    Inherits CodeActivity

    Public Property Importance() As InArgument(Of EmailSendToAppUserImportance)

    <RequiredArgument()> _
    Public Property EmailSubject() As InArgument(Of String)
    <RequiredArgument()> _
    Public Property EmailBody() As InArgument(Of String)
    ''' <summary>
    ''' AppUserId and LookupUserIdbyConstituentID sit in separate overload groups, so workflow
    ''' validation requires the user to be identified through exactly one of them.
    ''' </summary>
    <OverloadGroup("AppUserId")> _
    <RequiredArgument()> _
    Public Property AppUserId() As InArgument(Of Guid)
    Public Property ApplicationLinkPageContextId() As InArgument(Of String)
    Public Property ApplicationLinkPageId() As InArgument(Of Guid)
    <OverloadGroup("LookupUserIdbyConstituentID")> _
    <RequiredArgument()> _
    Public Property LookupUserIdbyConstituentID() As InArgument(Of Guid)

    Public Property OutArgEmailNotSent() As OutArgument(Of Boolean)
    Public Property OutArgEmailNotSentReason() As OutArgument(Of String)
    Public Property OutArgEmailNotSentReasonCode() As OutArgument(Of Integer)


    Protected Overrides Sub Execute(ByVal context As System.Activities.CodeActivityContext)
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)
        Dim request As ServiceProxy.EmailSendToAppUserRequest = provider.CreateRequest(Of ServiceProxy.EmailSendToAppUserRequest)()
        request.ApplicationLinkPageContextId = ApplicationLinkPageContextId.Get(context)
        request.ApplicationLinkPageId = ApplicationLinkPageId.Get(context)
        request.ApplicationUserId = AppUserId.Get(context)
        request.EmailBody = EmailBody.Get(context)
        request.EmailSubject = EmailSubject.Get(context)
        request.LookupUserIdbyConstituentID = LookupUserIdbyConstituentID.Get(context)
        ' Importance is mapped only when an expression is bound, and only High and Low are
        ' translated; any other value leaves EmailImportance as CreateRequest set it.
        If Not (Importance.Expression Is Nothing) Then
            Select Case Importance.Get(context)
                Case EmailSendToAppUserImportance.High
                    request.EmailImportance = ServiceProxy.EmailSendImportance.High
                Case EmailSendToAppUserImportance.Low
                    request.EmailImportance = ServiceProxy.EmailSendImportance.Low
            End Select
        End If
        Dim s As ServiceProxy.DorveTecWebService = provider.CreateDorveTecWebService()
        Dim reply As ServiceProxy.EmailSendToAppUserReply = s.EmailSendToAppUser(request)
        OutArgEmailNotSent.Set(context, reply.EmailNotSent)
        OutArgEmailNotSentReason.Set(context, reply.EmailNotSentReasonText)
        ' The reply's reason code is converted with CInt so the out argument can be a plain
        ' Integer.
        OutArgEmailNotSentReasonCode.Set(context, CInt(reply.EmailNotSentReasonCode))
    End Sub
End Class
