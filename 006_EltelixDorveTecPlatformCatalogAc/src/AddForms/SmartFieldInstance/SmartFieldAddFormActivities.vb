' Copies workflow-bound values onto a SmartFieldAddFormData object and, in one of its two
' activities, also loads that object. SmartFieldAddFormAssignValues only performs the copy.
' SmartFieldAddForm performs the same copy and also fetches initial form data through the web API
' client, and it reports fixed catalog metadata. Both classes declare the same nine arguments and
' assign them in the same guarded way, so a field added to or removed from one should be mirrored
' in the other.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.SmartFieldInstance

#Region "Activity: SmartFieldAddFormAssignValues"

    ''' <summary>
    ''' Activity that only writes the bound arguments onto the form data object its base passes in;
    ''' it neither loads nor saves data itself.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartFieldAddForm (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartFieldAddFormAssignValues

        Inherits FormDataAssignValues(Of SmartFieldAddFormData)
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property SMARTFIELDDATAFORMITEM As InArgument(Of String)
        ''' <summary>
        ''' The Boolean? and Guid? arguments let a bound expression write Nothing into a field,
        ''' which differs from leaving the argument unbound and the field unchanged.
        ''' </summary>
        Public Property USEVALUEGROUP As InArgument(Of Boolean?)
        Public Property SYSTEMFIELD As InArgument(Of Boolean?)
        ''' <summary>
        ''' The enum type is nested inside SmartFieldAddFormData, so the argument accepts only that
        ''' form's date unit codes.
        ''' </summary>
        Public Property DATEVALUEGROUPUNITCODE As InArgument(Of SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES)
        Public Property SOURCEQUERYVIEWCATALOGID As InArgument(Of Guid?)
        Public Property SITEFILTERENABLEDFORINSTANCE As InArgument(Of Boolean?)
        Public Property CURRENCYID As InArgument(Of Guid?)

        ''' <summary>
        ''' Each field is written only when its argument has an expression, and the fields are
        ''' independent, so their order does not matter. For example, if only NAME and CURRENCYID
        ''' are bound, just those two fields change and the other seven keep whatever fd already
        ''' held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As SmartFieldAddFormData)

            If Not (NAME.Expression Is Nothing) Then fd.NAME = NAME.Get(context)
            If Not (DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If Not (SMARTFIELDDATAFORMITEM.Expression Is Nothing) Then fd.SMARTFIELDDATAFORMITEM = SMARTFIELDDATAFORMITEM.Get(context)
            If Not (USEVALUEGROUP.Expression Is Nothing) Then fd.USEVALUEGROUP = USEVALUEGROUP.Get(context)
            If Not (SYSTEMFIELD.Expression Is Nothing) Then fd.SYSTEMFIELD = SYSTEMFIELD.Get(context)
            If Not (DATEVALUEGROUPUNITCODE.Expression Is Nothing) Then fd.DATEVALUEGROUPUNITCODE = DATEVALUEGROUPUNITCODE.Get(context)
            If Not (SOURCEQUERYVIEWCATALOGID.Expression Is Nothing) Then fd.SOURCEQUERYVIEWCATALOGID = SOURCEQUERYVIEWCATALOGID.Get(context)
            If Not (SITEFILTERENABLEDFORINSTANCE.Expression Is Nothing) Then fd.SITEFILTERENABLEDFORINSTANCE = SITEFILTERENABLEDFORINSTANCE.Get(context)
            If Not (CURRENCYID.Expression Is Nothing) Then fd.CURRENCYID = CURRENCYID.Get(context)

        End Sub

    End Class

#End Region

#Region "Activity: SmartFieldAddForm"

    ''' <summary>
    ''' Combines loading the form data with the same guarded assignment as
    ''' SmartFieldAddFormAssignValues, so the two argument lists must stay identical.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartFieldAddForm")> _
    <Designer(GetType(AddFormDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartFieldAddForm

        Inherits AddForm(Of SmartFieldAddFormData)

        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property SMARTFIELDDATAFORMITEM As InArgument(Of String)
        Public Property USEVALUEGROUP As InArgument(Of Boolean?)
        Public Property SYSTEMFIELD As InArgument(Of Boolean?)
        Public Property DATEVALUEGROUPUNITCODE As InArgument(Of SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES)
        Public Property SOURCEQUERYVIEWCATALOGID As InArgument(Of Guid?)
        Public Property SITEFILTERENABLEDFORINSTANCE As InArgument(Of Boolean?)
        Public Property CURRENCYID As InArgument(Of Guid?)

        ''' <summary>
        ''' Same rule as the assign-only activity: an unbound argument leaves the field, possibly a
        ''' loaded value, untouched.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As SmartFieldAddFormData)

            If Not (NAME.Expression Is Nothing) Then fd.NAME = NAME.Get(context)
            If Not (DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If Not (SMARTFIELDDATAFORMITEM.Expression Is Nothing) Then fd.SMARTFIELDDATAFORMITEM = SMARTFIELDDATAFORMITEM.Get(context)
            If Not (USEVALUEGROUP.Expression Is Nothing) Then fd.USEVALUEGROUP = USEVALUEGROUP.Get(context)
            If Not (SYSTEMFIELD.Expression Is Nothing) Then fd.SYSTEMFIELD = SYSTEMFIELD.Get(context)
            If Not (DATEVALUEGROUPUNITCODE.Expression Is Nothing) Then fd.DATEVALUEGROUPUNITCODE = DATEVALUEGROUPUNITCODE.Get(context)
            If Not (SOURCEQUERYVIEWCATALOGID.Expression Is Nothing) Then fd.SOURCEQUERYVIEWCATALOGID = SOURCEQUERYVIEWCATALOGID.Get(context)
            If Not (SITEFILTERENABLEDFORINSTANCE.Expression Is Nothing) Then fd.SITEFILTERENABLEDFORINSTANCE = SITEFILTERENABLEDFORINSTANCE.Get(context)
            If Not (CURRENCYID.Expression Is Nothing) Then fd.CURRENCYID = CURRENCYID.Get(context)

        End Sub

        ''' <summary>
        ''' Global qualification is required because this activity class is also named
        ''' SmartFieldAddForm. Without it, the name would resolve to the activity itself rather than
        ''' to the web API client type that provides LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As SmartFieldAddFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddForm.LoadData(provider, contextRecordId)

        End Function

        ''' <summary>
        ''' The four catalog properties return fixed strings that override the AddForm base members.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Smart Field Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form for adding a new smart field instance."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Smart Field Instance"
            End Get
        End Property

        ''' <summary>
        ''' Context record type Smart Field pairs with record type Smart Field Instance above; the
        ''' two are separate strings and are not derived from each other.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Smart Field"
            End Get
        End Property

    End Class

#End Region

End Namespace
