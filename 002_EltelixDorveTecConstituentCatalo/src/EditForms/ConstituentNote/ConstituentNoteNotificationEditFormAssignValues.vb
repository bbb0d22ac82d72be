Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote

Namespace EditForms.ConstituentNote
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNoteNotificationEditForm (Assign Values)")>
    Public NotInheritable Class ConstituentNoteNotificationEditFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentNoteNotificationEditFormData)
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

        ''' <summary>
        ''' Declared with the form data's own APPLYTOCODEVALUES type, so the assignment below needs
        ''' no conversion.
        ''' </summary>
        Public Property APPLYTOCODE As InArgument(Of ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES)

        ''' <summary>
        ''' Each field is written only when its argument has an expression. A bound expression that
        ''' yields Nothing still overwrites the field. For example, a bound VALIDUNTIL that
        ''' evaluates to Nothing removes the loaded expiry date.
        ''' </summary>
        Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentNoteNotificationEditFormData)
            If RECORDTYPE.Expression IsNot Nothing Then fd.RECORDTYPE = RECORDTYPE.Get(context)
            If DISPLAYNOTIFICATIONWINDOW.Expression IsNot Nothing Then fd.DISPLAYNOTIFICATIONWINDOW = DISPLAYNOTIFICATIONWINDOW.Get(context)
            If VALIDUNTIL.Expression IsNot Nothing Then fd.VALIDUNTIL = VALIDUNTIL.Get(context)
            If APPUSERIDSETREGISTERID.Expression IsNot Nothing Then fd.APPUSERIDSETREGISTERID = APPUSERIDSETREGISTERID.Get(context)
            If APPLYTOCODE.Expression IsNot Nothing Then fd.APPLYTOCODE = APPLYTOCODE.Get(context)
        End Sub

    End Class

End Namespace
