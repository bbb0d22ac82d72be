' Wraps the correspondence process edit form as a workflow activity built on the generic EditForm
' base. ExecuteDataFormLoad fetches the form data for a record ID through the web API client.
' AssignValuesToFormData copies onto a CorrespondenceProcessEditForm3Data object only those input
' arguments that have an expression bound. The two overrides keep no state of their own and are
' linked only through the form data object the base class passes between them. Three read-only
' properties return fixed strings that name the catalog spec, describe it and give its record
' type.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace EditForms.CorrespondenceProcess

    ''' <summary>
    ''' The Designer attribute selects the designer used on the workflow canvas, and the toolbox
    ''' attribute gives the embedded image resource and the label shown for this activity in the
    ''' toolbox.
    ''' </summary>
    <Designer(GetType(EditFormDesigner)), _
    GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessEditForm3")> _
    Public NotInheritable Class CorrespondenceProcessEditForm3

        Inherits EditForm(Of CorrespondenceProcessEditForm3Data)

#Region " Inputs "

        ''' <summary>
        ''' Each input mirrors the form data field of the same name, and the method below relies on
        ''' that pairing. Value types are wrapped in Nullable so a bound expression can supply
        ''' Nothing for them.
        ''' </summary>
        Public Property NAME() As InArgument(Of String)
        Public Property DESCRIPTION() As InArgument(Of String)
        Public Property IDSETREGISTERID() As InArgument(Of Nullable(Of System.Guid))
        Public Property LETTERFILECHANGED() As InArgument(Of Nullable(Of System.Boolean))
        Public Property LETTERFILE() As InArgument(Of Byte())
        Public Property LETTERFILENAME() As InArgument(Of String)
        Public Property DISPLAYEDLETTERFILENAME() As InArgument(Of String)
        Public Property LABELFILECHANGED() As InArgument(Of Nullable(Of System.Boolean))
        Public Property LABELFILE() As InArgument(Of Byte())
        Public Property LABELFILENAME() As InArgument(Of String)
        Public Property DISPLAYEDLABELFILENAME() As InArgument(Of String)
        Public Property QUERYVIEWID() As InArgument(Of Nullable(Of System.Guid))
        Public Property UPDATECONSTITUENTRECORD() As InArgument(Of Nullable(Of System.Boolean))
        Public Property CORRESPONDENCECODEID() As InArgument(Of Nullable(Of System.Guid))
        Public Property COMMENTS() As InArgument(Of String)
        Public Property CREATEOUTPUTIDSET() As InArgument(Of Nullable(Of System.Boolean))
        Public Property OUTPUTIDSETNAME() As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET() As InArgument(Of Nullable(Of System.Boolean))
        ''' <summary>
        ''' The one value-type input not wrapped in Nullable, so a bound expression for it always
        ''' yields an enum member and can never clear the field.
        ''' </summary>
        Public Property EXCLUSIONDATETYPECODE() As InArgument(Of CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES)
        Public Property EXCLUSIONASOFDATE() As InArgument(Of Nullable(Of System.DateTime))
        Public Property EXCLUDEDECEASED() As InArgument(Of Nullable(Of System.Boolean))
        Public Property EXCLUDEINACTIVE() As InArgument(Of Nullable(Of System.Boolean))
        Public Property CUSTOMPARAMETERDATAFORMITEM() As InArgument(Of String)
        Public Property HOUSEHOLDSINGLEMAIL() As InArgument(Of Nullable(Of System.Boolean))
        Public Property EXPORTDEFINITIONID() As InArgument(Of Nullable(Of System.Guid))
        Public Property SITEID() As InArgument(Of Nullable(Of System.Guid))

#End Region

#Region "Base Override"

        ''' <summary>
        ''' Only arguments whose Expression is set overwrite the data, so unbound inputs leave the
        ''' loaded values as they are. For example, if a designer binds just NAME and COMMENTS,
        ''' those two fields change and the other 23 keep their current values. An argument bound to
        ''' an expression that evaluates to Nothing does overwrite its field with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CorrespondenceProcessEditForm3Data)
            'Header Data
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)

            'Body Data
            If IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
            If LETTERFILECHANGED.Expression IsNot Nothing Then fd.LETTERFILECHANGED = LETTERFILECHANGED.Get(context)
            ' LETTERFILE and LABELFILE each sit beside their own changed flag and file names, and
            ' each of these is assigned independently. Binding a file without also binding its
            ' changed flag leaves that flag at its loaded value.
            If LETTERFILE.Expression IsNot Nothing Then fd.LETTERFILE = LETTERFILE.Get(context)
            If LETTERFILENAME.Expression IsNot Nothing Then fd.LETTERFILENAME = LETTERFILENAME.Get(context)
            If DISPLAYEDLETTERFILENAME.Expression IsNot Nothing Then fd.DISPLAYEDLETTERFILENAME = DISPLAYEDLETTERFILENAME.Get(context)
            If LABELFILECHANGED.Expression IsNot Nothing Then fd.LABELFILECHANGED = LABELFILECHANGED.Get(context)
            If LABELFILE.Expression IsNot Nothing Then fd.LABELFILE = LABELFILE.Get(context)
            If LABELFILENAME.Expression IsNot Nothing Then fd.LABELFILENAME = LABELFILENAME.Get(context)
            If DISPLAYEDLABELFILENAME.Expression IsNot Nothing Then fd.DISPLAYEDLABELFILENAME = DISPLAYEDLABELFILENAME.Get(context)
            If QUERYVIEWID.Expression IsNot Nothing Then fd.QUERYVIEWID = QUERYVIEWID.Get(context)
            If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)
            If CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
            If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
            If CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
            If OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
            If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
            If EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then fd.EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODE.Get(context)
            If EXCLUSIONASOFDATE.Expression IsNot Nothing Then fd.EXCLUSIONASOFDATE = EXCLUSIONASOFDATE.Get(context)
            If EXCLUDEDECEASED.Expression IsNot Nothing Then fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
            If EXCLUDEINACTIVE.Expression IsNot Nothing Then fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
            If CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then fd.CUSTOMPARAMETERDATAFORMITEM = CUSTOMPARAMETERDATAFORMITEM.Get(context)
            If HOUSEHOLDSINGLEMAIL.Expression IsNot Nothing Then fd.HOUSEHOLDSINGLEMAIL = HOUSEHOLDSINGLEMAIL.Get(context)
            If EXPORTDEFINITIONID.Expression IsNot Nothing Then fd.EXPORTDEFINITIONID = EXPORTDEFINITIONID.Get(context)

            'Security Data
            If SITEID.Expression IsNot Nothing Then fd.SITEID = SITEID.Get(context)

        End Sub

        ''' <summary>
        ''' Returns exactly what the client's LoadData returns for the record ID, with no checks or
        ''' changes. A Nothing result is passed on unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondenceProcessEditForm3Data
            Dim fd As CorrespondenceProcessEditForm3Data = Nothing

            ' The full Global path is needed because, inside this class, the bare name
            ' CorrespondenceProcessEditForm3 would resolve to this activity class and not to the
            ' client class in the imported namespace.
            fd = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondenceProcessEditForm3.LoadData(provider, recordId)

            Return fd

        End Function

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Fixed spec name returned on every read. The description and record type below are
        ''' likewise constant strings.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Process Edit Form 3"
            End Get
        End Property

        Public Overloads Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Form for editing a new correspondence parameter set."
            End Get
        End Property

        Public Overloads Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Correspondence Process"
            End Get
        End Property

#End Region

    End Class

End Namespace
