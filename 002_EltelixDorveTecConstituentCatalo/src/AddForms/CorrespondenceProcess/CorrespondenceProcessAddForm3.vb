' Defines a workflow activity for the "Correspondence Process Add Form 3" add form, which supplies
' form data for a new correspondence process record. ExecuteDataFormLoad gets a form data object
' from the web API client's LoadData using only the service provider. AssignValuesToFormData
' copies the activity's bound input arguments onto a form data object, one field per argument. An
' argument left unbound writes nothing, so whatever the form data object already holds for that
' field is kept. The catalog spec properties return fixed strings that name the form, describe it
' and give its record type.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess

Namespace AddForms.CorrespondenceProcess
    <ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormDesigner))>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessAddForm3")>
    Public NotInheritable Class CorrespondenceProcessAddForm3
        Inherits Workflow.CatalogActivities.AddForm(Of CorrespondenceProcessAddForm3Data)
        ''' <summary>
        ''' Each input argument matches a field of the same name on
        ''' CorrespondenceProcessAddForm3Data, and AssignValuesToFormData copies it to that field.
        ''' Value types are wrapped in Nullable, so a bound expression can pass Nothing through to
        ''' the form data.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property IDSETREGISTERID As InArgument(Of Nullable(Of Guid))
        Public Property LETTERFILE As InArgument(Of Byte())
        Public Property LETTERFILENAME As InArgument(Of String)
        Public Property LABELFILE As InArgument(Of Byte())
        Public Property LABELFILENAME As InArgument(Of String)
        Public Property QUERYVIEWID As InArgument(Of Nullable(Of Guid))
        Public Property UPDATECONSTITUENTRECORD As InArgument(Of Nullable(Of Boolean))
        Public Property CORRESPONDENCECODEID As InArgument(Of Nullable(Of Guid))
        Public Property COMMENTS As InArgument(Of String)
        Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Unlike the other value-typed arguments, this one is typed directly as the form data's
        ''' enum and is not wrapped in Nullable.
        ''' </summary>
        Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES)
        Public Property EXCLUSIONASOFDATE As InArgument(Of Nullable(Of DateTime))
        Public Property EXCLUDEDECEASED As InArgument(Of Nullable(Of Boolean))
        Public Property EXCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))
        Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)
        Public Property HOUSEHOLDSINGLEMAIL As InArgument(Of Nullable(Of Boolean))
        Public Property EXPORTDEFINITIONID As InArgument(Of Nullable(Of Guid))
        Public Property SITEID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' Checks whether an expression is bound rather than testing the value it returns. For
        ''' example, if SITEID is bound to an expression that yields Nothing, fd.SITEID is set to
        ''' Nothing; if SITEID is left unbound, fd.SITEID keeps its current value.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceProcessAddForm3Data)
            If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
            If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If Me.IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
            ' The byte array that the argument yields is assigned to the field as it is, and
            ' LETTERFILENAME is set separately on the next line.
            If Me.LETTERFILE.Expression IsNot Nothing Then fd.LETTERFILE = Me.LETTERFILE.Get(context)
            If Me.LETTERFILENAME.Expression IsNot Nothing Then fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
            If Me.LABELFILE.Expression IsNot Nothing Then fd.LABELFILE = Me.LABELFILE.Get(context)
            If Me.LABELFILENAME.Expression IsNot Nothing Then fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
            If Me.QUERYVIEWID.Expression IsNot Nothing Then fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
            If Me.UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
            If Me.CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
            If Me.COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)
            If Me.CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            If Me.OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            If Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            ' Both argument and field use
            ' CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES, so the value is
            ' assigned without conversion.
            If Me.EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then fd.EXCLUSIONDATETYPECODE = Me.EXCLUSIONDATETYPECODE.Get(context)
            If Me.EXCLUSIONASOFDATE.Expression IsNot Nothing Then fd.EXCLUSIONASOFDATE = Me.EXCLUSIONASOFDATE.Get(context)
            If Me.EXCLUDEDECEASED.Expression IsNot Nothing Then fd.EXCLUDEDECEASED = Me.EXCLUDEDECEASED.Get(context)
            If Me.EXCLUDEINACTIVE.Expression IsNot Nothing Then fd.EXCLUDEINACTIVE = Me.EXCLUDEINACTIVE.Get(context)
            If Me.CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then fd.CUSTOMPARAMETERDATAFORMITEM = Me.CUSTOMPARAMETERDATAFORMITEM.Get(context)
            If Me.HOUSEHOLDSINGLEMAIL.Expression IsNot Nothing Then fd.HOUSEHOLDSINGLEMAIL = Me.HOUSEHOLDSINGLEMAIL.Get(context)
            If Me.EXPORTDEFINITIONID.Expression IsNot Nothing Then fd.EXPORTDEFINITIONID = Me.EXPORTDEFINITIONID.Get(context)
            If Me.SITEID.Expression IsNot Nothing Then fd.SITEID = Me.SITEID.Get(context)
        End Sub
        ''' <summary>
        ''' The contextRecordId parameter is ignored, and LoadData receives only the provider. This
        ''' matches CatalogSpecContextRecordType, which names no context record type.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As CorrespondenceProcessAddForm3Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm3.LoadData(provider)
        End Function
        ''' <summary>
        ''' The spec name, description and record type are fixed literals that do not depend on
        ''' context or inputs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Process Add Form 3"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Form for adding a new correspondence parameter set."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Process"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' Returns an empty string, so no context record type is given, unlike add forms
                ' whose load passes contextRecordId through.
                Return ""
            End Get
        End Property
    End Class
End Namespace
