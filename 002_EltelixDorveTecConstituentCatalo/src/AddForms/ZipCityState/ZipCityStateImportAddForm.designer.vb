Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ZipCityState
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ZipCityState
    ''' <summary>
    ''' Save & New activity
    ''' </summary>
    ''' <remarks></remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ZipCityStateImportAddForm")> _
    <System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
    Public NotInheritable Class ZipCityStateImportAddForm
        Inherits AddForm(Of ZipCityStateImportAddFormData)

        ''' <summary>
        ''' Assign the values from the layout elements to the data form
        ''' </summary>
        ''' <param name="context">the activity context</param>
        ''' <param name="fd">the data form to assign</param>
        ''' <remarks></remarks>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ZipCityStateImportAddFormData)
            If Not (Me.FILENAME.Expression Is Nothing) Then
                fd.FILENAME = Me.FILENAME.Get(context)
            End If
            If Not (Me.DISPLAYFILENAME.Expression Is Nothing) Then
                fd.DISPLAYFILENAME = Me.DISPLAYFILENAME.Get(context)
            End If
            If Not (Me.WEBFILENAME.Expression Is Nothing) Then
                fd.WEBFILENAME = Me.WEBFILENAME.Get(context)
            End If
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As ZipCityStateImportAddFormData
            Dim c As ZipCityStateImportAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ZipCityState.ZipCityStateImportAddForm.LoadData(provider)
            Return c
        End Function

        ''' <summary>
        ''' Layout elements
        ''' </summary>
        ''' <remarks></remarks>
#Region "Layout Elements"
        <System.Diagnostics.DebuggerNonUserCode()> _
           Public Property FILENAME() As InArgument(Of String)
        <System.Diagnostics.DebuggerNonUserCode()> _
           Public Property DISPLAYFILENAME() As InArgument(Of String)
        <System.Diagnostics.DebuggerNonUserCode()> _
           Public Property WEBFILENAME() As InArgument(Of String)
#End Region

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "ZipCityState Import Add Form"
            End Get
        End Property

        ''' <summary>
        ''' Catalog specification description
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Imports data into the ZIPCITYSTATE table."
            End Get
        End Property

        ''' <summary>
        ''' Catalog record type.  Should be a general name like "Constituent", "Event", "Donation", "Grant".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Zip City State"
            End Get
        End Property

        '''<summary>
        ''' Catalog context record type for this add form.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
