Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server

Namespace EditForms.ConstituentNote
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteNotificationEditForm")>
    Public NotInheritable Class ConstituentNoteNotificationEditForm
        Inherits EditForm(Of ConstituentNoteNotificationEditFormData)

        ''' <summary>
        ''' A tag used to identify the scope of the value to be set.
        ''' </summary>
        Public Property RECORDTYPE As InArgument(Of String)

        ''' <summary>
        ''' True if the system should display notification windows to the user that trigger this
        ''' notification to display.
        ''' </summary>
        Public Property DISPLAYNOTIFICATIONWINDOW As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' The date that this notification should no longer be displayed.
        ''' </summary>
        Public Property VALIDUNTIL As InArgument(Of Nullable(Of Date))

        ''' <summary>
        ''' If specified, only application users with this value set in the APPUSERID
        ''' registers will see this notification when it triggers.
        ''' </summary>
        Public Property APPUSERIDSETREGISTERID As InArgument(Of Nullable(Of Guid))

        Public Property APPLYTOCODE As InArgument(Of ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES)

        ''' <summary>
        ''' Same rule as the Assign Values activity. Only bound arguments overwrite loaded values,
        ''' and a bound argument that evaluates to Nothing sets its field to Nothing.
        ''' </summary>
        Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentNoteNotificationEditFormData)
            If RECORDTYPE.Expression IsNot Nothing Then fd.RECORDTYPE = RECORDTYPE.Get(context)
            If DISPLAYNOTIFICATIONWINDOW.Expression IsNot Nothing Then fd.DISPLAYNOTIFICATIONWINDOW = DISPLAYNOTIFICATIONWINDOW.Get(context)
            If VALIDUNTIL.Expression IsNot Nothing Then fd.VALIDUNTIL = VALIDUNTIL.Get(context)
            If APPUSERIDSETREGISTERID.Expression IsNot Nothing Then fd.APPUSERIDSETREGISTERID = APPUSERIDSETREGISTERID.Get(context)
            If APPLYTOCODE.Expression IsNot Nothing Then fd.APPLYTOCODE = APPLYTOCODE.Get(context)
        End Sub

        ''' <summary>
        ''' recordId goes to the web API client unchanged, with no checks added here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentNoteNotificationEditFormData

            ' Fully qualified because this activity has the same name as the web API client form
            ' class. An unqualified ConstituentNoteNotificationEditForm would resolve to this
            ' activity instead.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote.ConstituentNoteNotificationEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        '''Edits an existing notification.
        ''' </summary>
        ''' <returns>The value returned will display in the Name column of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Note Notification Edit Form"
            End Get
        End Property

        ''' <summary>
        '''Edits an existing notification.
        ''' </summary>
        ''' <returns>The value returned will display in the Description textbox of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits an existing notification."
            End Get
        End Property

        ''' <summary>
        '''Edits an existing notification.
        ''' </summary>
        ''' <returns>The value returned will display in the Record Type dropdown of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Note"
            End Get
        End Property

    End Class

End Namespace
