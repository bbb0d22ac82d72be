' Defines three workflow activities for correspondence process add form 3: one that loads the
' form's data object through the web service provider, one that copies bound workflow arguments
' onto that object, and one that saves it. All three take CorrespondenceProcessAddForm3Data as
' their generic argument, so an object produced by the load activity can be passed through assign
' values and into save. The save and load activities repeat the same four catalog strings. Option
' Strict Off permits late binding and implicit narrowing conversions throughout the file.
Option Strict Off

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.CorrespondenceProcess

    ''' <summary>
    ''' Save activity: the class adds no code of its own beyond catalog metadata, so whatever
    ''' happens on save comes from AddFormSave for this data type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessAddForm3 (Save)"),
    System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class CorrespondenceProcessAddForm3Save
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of CorrespondenceProcessAddForm3Data)

        ''' <summary>
        ''' Same text as the load activity's CatalogSpecName; keep both in step so the two
        ''' activities describe the same form.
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

        ''' <summary>
        ''' An empty string here matches the load activity, whose ExecuteDataFormLoad never uses its
        ''' contextRecordId argument.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Load activity: it supplies the initial CorrespondenceProcessAddForm3Data object that the
    ''' assign values and save activities work on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "CorrespondenceProcessAddForm3 (Load)"),
    System.ComponentModel.Designer(GetType(AddFormLoadDesigner))>
    Public NotInheritable Class CorrespondenceProcessAddForm3Load
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of CorrespondenceProcessAddForm3Data)

        ''' <summary>
        ''' Ignores both context and contextRecordId and passes only the provider to the static
        ''' LoadData of the web API client form class.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CorrespondenceProcessAddForm3Data
            Dim formData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm3.LoadData(provider)
            ' The result is returned as it is, with no null check, so whatever LoadData yields,
            ' Nothing included, goes back to the AddFormLoad base.
            Return formData
        End Function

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
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign values activity: each property is an optional workflow input named after the form
    ''' field that AssignValuesToFormData writes it to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceProcessAddForm3 (Assign Values)")>
    Public NotInheritable Class CorrespondenceProcessAddForm3AssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of CorrespondenceProcessAddForm3Data)


        Public Property NAME As InArgument(Of String)

        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' ID, flag and date inputs are Nullable, so an expression that evaluates to Nothing can
        ''' clear the matching field.
        ''' </summary>
        Public Property IDSETREGISTERID As InArgument(Of System.Nullable(Of Guid))

        Public Property LETTERFILE As InArgument(Of Byte())

        Public Property LETTERFILENAME As InArgument(Of String)

        Public Property LABELFILE As InArgument(Of Byte())

        Public Property LABELFILENAME As InArgument(Of String)

        Public Property QUERYVIEWID As InArgument(Of System.Nullable(Of Guid))

        Public Property UPDATECONSTITUENTRECORD As InArgument(Of System.Nullable(Of Boolean))

        Public Property CORRESPONDENCECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property COMMENTS As InArgument(Of String)

        Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

        Public Property OUTPUTIDSETNAME As InArgument(Of String)

        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' The one input that is not nullable: it uses the enumeration nested in the data class, so
        ''' a bound expression always yields one of its values.
        ''' </summary>
        Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondenceProcessAddForm3Data.EXCLUSIONDATETYPECODEVALUES)

        Public Property EXCLUSIONASOFDATE As InArgument(Of System.Nullable(Of DateTime))

        Public Property EXCLUDEDECEASED As InArgument(Of System.Nullable(Of Boolean))

        Public Property EXCLUDEINACTIVE As InArgument(Of System.Nullable(Of Boolean))

        Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)

        Public Property HOUSEHOLDSINGLEMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property EXPORTDEFINITIONID As InArgument(Of System.Nullable(Of Guid))

        Public Property SITEID As InArgument(Of System.Nullable(Of Guid))


        ''' <summary>
        ''' Copies each bound argument onto fd, one same-named field per input. Example: if NAME is
        ''' bound to "Spring appeal" and DESCRIPTION is left unbound, fd.NAME becomes "Spring
        ''' appeal" and fd.DESCRIPTION keeps the value it already had.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CorrespondenceProcessAddForm3Data)
            ' Checking Expression and not the value tells an unbound argument, which leaves the
            ' field unchanged, from one bound to an expression that evaluates to Nothing, which
            ' overwrites the field with Nothing.
            If NAME.Expression IsNot Nothing Then
                fd.NAME = NAME.Get(context)
            End If

            If DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If

            If IDSETREGISTERID.Expression IsNot Nothing Then
                fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
            End If

            ' The byte array from the argument goes straight onto LETTERFILE with no check on its
            ' length or content.
            If LETTERFILE.Expression IsNot Nothing Then
                fd.LETTERFILE = LETTERFILE.Get(context)
            End If

            If LETTERFILENAME.Expression IsNot Nothing Then
                fd.LETTERFILENAME = LETTERFILENAME.Get(context)
            End If

            If LABELFILE.Expression IsNot Nothing Then
                fd.LABELFILE = LABELFILE.Get(context)
            End If

            If LABELFILENAME.Expression IsNot Nothing Then
                fd.LABELFILENAME = LABELFILENAME.Get(context)
            End If

            If QUERYVIEWID.Expression IsNot Nothing Then
                fd.QUERYVIEWID = QUERYVIEWID.Get(context)
            End If

            If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then
                fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)
            End If

            If CORRESPONDENCECODEID.Expression IsNot Nothing Then
                fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
            End If

            If COMMENTS.Expression IsNot Nothing Then
                fd.COMMENTS = COMMENTS.Get(context)
            End If

            ' Each of the output ID set inputs (CREATEOUTPUTIDSET, OUTPUTIDSETNAME and
            ' OVERWRITEOUTPUTIDSET) is applied on its own, so binding one leaves the other two as
            ' they were.
            If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
                fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
            End If

            If OUTPUTIDSETNAME.Expression IsNot Nothing Then
                fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
            End If

            If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
                fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
            End If

            ' When bound, the enumeration value replaces whatever EXCLUSIONDATETYPECODE held; when
            ' unbound, the field is not touched.
            If EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then
                fd.EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODE.Get(context)
            End If

            If EXCLUSIONASOFDATE.Expression IsNot Nothing Then
                fd.EXCLUSIONASOFDATE = EXCLUSIONASOFDATE.Get(context)
            End If

            If EXCLUDEDECEASED.Expression IsNot Nothing Then
                fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
            End If

            If EXCLUDEINACTIVE.Expression IsNot Nothing Then
                fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
            End If

            If CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then
                fd.CUSTOMPARAMETERDATAFORMITEM = CUSTOMPARAMETERDATAFORMITEM.Get(context)
            End If

            If HOUSEHOLDSINGLEMAIL.Expression IsNot Nothing Then
                fd.HOUSEHOLDSINGLEMAIL = HOUSEHOLDSINGLEMAIL.Get(context)
            End If

            If EXPORTDEFINITIONID.Expression IsNot Nothing Then
                fd.EXPORTDEFINITIONID = EXPORTDEFINITIONID.Get(context)
            End If

            ' SITEID is the last input handled. A new input property needs its own guarded block
            ' like this one, or it will never reach fd.
            If SITEID.Expression IsNot Nothing Then
                fd.SITEID = SITEID.Get(context)
            End If
        End Sub

    End Class

End Namespace
