' Defines workflow activities that load, fill in and save the parameter set of a constituent merge
' process through a web API client. A Load activity fetches the form data for a record ID by
' handing the service provider and ID to the client's static LoadData. An AssignValues activity
' copies only the bound workflow arguments onto a form data object. A combined EditForm activity
' carries both the load and the assignment logic. A second form data type gets its own Save and
' Load activities, and every activity except AssignValues reports fixed catalog name, description
' and record-type strings.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess

Namespace EditForms.ConstituentMergeProcess
    
    ''' <summary>
    ''' The toolbox attribute pairs an embedded image resource name with the label
    ''' "ConstituentMergeProcessEditForm (Load)", and the Designer attribute names the designer type
    ''' the workflow designer uses for this activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentMergeProcessEditForm (Load)"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
    Public NotInheritable Class ConstituentMergeProcessEditFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of ConstituentMergeProcessEditFormData)
        
        ''' <summary>
        ''' Fetches the form data for recordId by passing the provider and ID to the client's static
        ''' LoadData and returning the result. There is no Try block, so any exception raised by the
        ''' service call leaves the activity unhandled here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeProcessEditFormData
            ' The call is fully qualified on purpose. Inside this namespace, the simple name
            ' ConstituentMergeProcessEditForm resolves to the activity class declared further
            ' down, because local declarations win over Imports, and that class has no LoadData.
            Dim formData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergeProcessEditForm.LoadData(provider, recordId)
            
            ' Returned as-is, with no null check or defaulting, so the caller gets exactly what
            ' LoadData produced.
            Return formData
        End Function
        
        ''' <summary>
        ''' These three catalog strings are identical to those of ConstituentMergeProcessEditForm
        ''' below, which loads the same form data type, so both activities describe the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Merge Process Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit a constituent merge process parameter set."
            End Get
        End Property
        
        ''' <summary>
        ''' Four activities here report this record type: the two Load activities, the EditForm
        ''' activity and the Form 2 Save activity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one input argument per editable field of ConstituentMergeProcessEditFormData, thirteen
    ''' in all. Its override writes the bound ones into a form data object it is given; it does no
    ''' loading or saving itself and reports no catalog metadata.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergeProcessEditForm (Assign Values)")>  _
    Public NotInheritable Class ConstituentMergeProcessEditFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentMergeProcessEditFormData)
        
        ''' <summary>
        ''' DebuggerBrowsableState.Never hides these backing fields from debugger variable windows,
        ''' so only the public properties appear there. Each field holds an argument whose
        ''' Expression stays Nothing until an expression is bound to it.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _NAME As System.Activities.InArgument(Of String)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DESCRIPTION As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' The Guid IDs are nullable, so a bound expression can clear an ID on the form data as
        ''' well as set one.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _MERGECONFIGURATIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SOURCETABLEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        ''' <summary>
        ''' Typed by the nested TARGETCRITERIAVALUES type of the form data class, so the evaluated
        ''' value drops into fd.TARGETCRITERIA with no conversion, which Option Strict would
        ''' otherwise demand.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _TARGETCRITERIA As System.Activities.InArgument(Of ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _FILTERSELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        ''' <summary>
        ''' MINSIMILARITY is a plain Decimal, unlike the nullable IDs and switches. When bound it
        ''' always writes a number and can never hand the form data Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _MINSIMILARITY As System.Activities.InArgument(Of Decimal)
        
        ''' <summary>
        ''' The Boolean switches are nullable, giving three outcomes when bound: True, False, or
        ''' Nothing written over the loaded value.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DELETEDUPES As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _INDIVIDUALSONLY As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OMITINDORGMATCHES As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CREATEOUTPUTIDSET As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        ''' <summary>
        ''' Plain String, so a bound expression may write Nothing or an empty string; nothing here
        ''' checks the text.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OUTPUTIDSETNAME As System.Activities.InArgument(Of String)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OVERWRITEOUTPUTIDSET As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        ''' <summary>
        ''' The public properties are what a workflow binds. The setter replaces the whole argument
        ''' object, not just its value, so assigning a new argument discards the expression held by
        ''' the old one.
        ''' </summary>
        Public Property NAME() As System.Activities.InArgument(Of String)
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        Public Property DESCRIPTION() As System.Activities.InArgument(Of String)
            Get
                Return Me._DESCRIPTION
            End Get
            Set
                Me._DESCRIPTION = value
            End Set
        End Property
        
        Public Property MERGECONFIGURATIONID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            Get
                Return Me._MERGECONFIGURATIONID
            End Get
            Set
                Me._MERGECONFIGURATIONID = value
            End Set
        End Property
        
        Public Property SOURCETABLEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            Get
                Return Me._SOURCETABLEID
            End Get
            Set
                Me._SOURCETABLEID = value
            End Set
        End Property
        
        Public Property TARGETCRITERIA() As System.Activities.InArgument(Of ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES)
            Get
                Return Me._TARGETCRITERIA
            End Get
            Set
                Me._TARGETCRITERIA = value
            End Set
        End Property
        
        Public Property FILTERSELECTIONID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            Get
                Return Me._FILTERSELECTIONID
            End Get
            Set
                Me._FILTERSELECTIONID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposes the non-nullable Decimal argument; see the field note on why a bound value can
        ''' never clear the field.
        ''' </summary>
        Public Property MINSIMILARITY() As System.Activities.InArgument(Of Decimal)
            Get
                Return Me._MINSIMILARITY
            End Get
            Set
                Me._MINSIMILARITY = value
            End Set
        End Property
        
        Public Property DELETEDUPES() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._DELETEDUPES
            End Get
            Set
                Me._DELETEDUPES = value
            End Set
        End Property
        
        Public Property INDIVIDUALSONLY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._INDIVIDUALSONLY
            End Get
            Set
                Me._INDIVIDUALSONLY = value
            End Set
        End Property
        
        Public Property OMITINDORGMATCHES() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._OMITINDORGMATCHES
            End Get
            Set
                Me._OMITINDORGMATCHES = value
            End Set
        End Property
        
        Public Property CREATEOUTPUTIDSET() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._CREATEOUTPUTIDSET
            End Get
            Set
                Me._CREATEOUTPUTIDSET = value
            End Set
        End Property
        
        Public Property OUTPUTIDSETNAME() As System.Activities.InArgument(Of String)
            Get
                Return Me._OUTPUTIDSETNAME
            End Get
            Set
                Me._OUTPUTIDSETNAME = value
            End Set
        End Property
        
        Public Property OVERWRITEOUTPUTIDSET() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._OVERWRITEOUTPUTIDSET
            End Get
            Set
                Me._OVERWRITEOUTPUTIDSET = value
            End Set
        End Property
        
        ''' <summary>
        ''' Copies each bound argument into fd in a fixed field order, evaluating it against
        ''' context. Any field whose argument has no expression keeps what fd already held. For
        ''' example, with only NAME bound to "Merge A" and MINSIMILARITY bound to 0.85, fd.NAME
        ''' becomes "Merge A", fd.MINSIMILARITY becomes 0.85, and the other eleven fields stay as
        ''' they were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentMergeProcessEditFormData)
            ' Testing Expression rather than the evaluated value separates unbound from
            ' bound-to-Nothing. An unbound NAME leaves fd.NAME alone, while an expression that
            ' yields Nothing overwrites it with Nothing.
            If Not Me.NAME.Expression Is Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If Not Me.DESCRIPTION.Expression Is Nothing Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If Not Me.MERGECONFIGURATIONID.Expression Is Nothing Then
                fd.MERGECONFIGURATIONID = Me.MERGECONFIGURATIONID.Get(context)
            End If
            If Not Me.SOURCETABLEID.Expression Is Nothing Then
                fd.SOURCETABLEID = Me.SOURCETABLEID.Get(context)
            End If
            ' TARGETCRITERIA and FILTERSELECTIONID are copied independently; nothing here makes
            ' one depend on the other, so either can change without the other.
            If Not Me.TARGETCRITERIA.Expression Is Nothing Then
                fd.TARGETCRITERIA = Me.TARGETCRITERIA.Get(context)
            End If
            If Not Me.FILTERSELECTIONID.Expression Is Nothing Then
                fd.FILTERSELECTIONID = Me.FILTERSELECTIONID.Get(context)
            End If
            If Not Me.MINSIMILARITY.Expression Is Nothing Then
                ' Because the argument is a non-nullable Decimal, a bound MINSIMILARITY always
                ' lands as a concrete number, for example 0.85.
                fd.MINSIMILARITY = Me.MINSIMILARITY.Get(context)
            End If
            If Not Me.DELETEDUPES.Expression Is Nothing Then
                ' From here on the nullable switches follow the same rule. A bound expression
                ' yielding Nothing, for example, stores Nothing in fd.DELETEDUPES rather than
                ' False.
                fd.DELETEDUPES = Me.DELETEDUPES.Get(context)
            End If
            If Not Me.INDIVIDUALSONLY.Expression Is Nothing Then
                fd.INDIVIDUALSONLY = Me.INDIVIDUALSONLY.Get(context)
            End If
            If Not Me.OMITINDORGMATCHES.Expression Is Nothing Then
                fd.OMITINDORGMATCHES = Me.OMITINDORGMATCHES.Get(context)
            End If
            ' The three output-set fields are copied independently and nothing ties them together.
            ' CREATEOUTPUTIDSET bound to True with OUTPUTIDSETNAME unbound leaves whatever name fd
            ' already carried.
            If Not Me.CREATEOUTPUTIDSET.Expression Is Nothing Then
                fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            End If
            If Not Me.OUTPUTIDSETNAME.Expression Is Nothing Then
                fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            End If
            If Not Me.OVERWRITEOUTPUTIDSET.Expression Is Nothing Then
                fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One activity carrying the same thirteen arguments and assignment logic as the AssignValues
    ''' class, plus the load override and catalog metadata of the Load class. One activity can
    ''' therefore both fetch and fill the form data. When a field is added or removed, the field
    ''' lists, properties and copy blocks here and in the AssignValues class must be changed
    ''' together.
    ''' </summary>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeProcessEditForm"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentMergeProcessEditForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ConstituentMergeProcessEditFormData)
        
        ''' <summary>
        ''' Same thirteen hidden backing fields as the AssignValues class, with matching types, so
        ''' an argument binding written for one class fits the other.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _NAME As System.Activities.InArgument(Of String)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DESCRIPTION As System.Activities.InArgument(Of String)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _MERGECONFIGURATIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SOURCETABLEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _TARGETCRITERIA As System.Activities.InArgument(Of ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _FILTERSELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _MINSIMILARITY As System.Activities.InArgument(Of Decimal)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DELETEDUPES As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _INDIVIDUALSONLY As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OMITINDORGMATCHES As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CREATEOUTPUTIDSET As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OUTPUTIDSETNAME As System.Activities.InArgument(Of String)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OVERWRITEOUTPUTIDSET As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        ''' <summary>
        ''' Each property replaces the whole argument object on set, as in the AssignValues class.
        ''' </summary>
        Public Property NAME() As System.Activities.InArgument(Of String)
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        Public Property DESCRIPTION() As System.Activities.InArgument(Of String)
            Get
                Return Me._DESCRIPTION
            End Get
            Set
                Me._DESCRIPTION = value
            End Set
        End Property
        
        Public Property MERGECONFIGURATIONID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            Get
                Return Me._MERGECONFIGURATIONID
            End Get
            Set
                Me._MERGECONFIGURATIONID = value
            End Set
        End Property
        
        Public Property SOURCETABLEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            Get
                Return Me._SOURCETABLEID
            End Get
            Set
                Me._SOURCETABLEID = value
            End Set
        End Property
        
        Public Property TARGETCRITERIA() As System.Activities.InArgument(Of ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES)
            Get
                Return Me._TARGETCRITERIA
            End Get
            Set
                Me._TARGETCRITERIA = value
            End Set
        End Property
        
        Public Property FILTERSELECTIONID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            Get
                Return Me._FILTERSELECTIONID
            End Get
            Set
                Me._FILTERSELECTIONID = value
            End Set
        End Property
        
        Public Property MINSIMILARITY() As System.Activities.InArgument(Of Decimal)
            Get
                Return Me._MINSIMILARITY
            End Get
            Set
                Me._MINSIMILARITY = value
            End Set
        End Property
        
        Public Property DELETEDUPES() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._DELETEDUPES
            End Get
            Set
                Me._DELETEDUPES = value
            End Set
        End Property
        
        Public Property INDIVIDUALSONLY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._INDIVIDUALSONLY
            End Get
            Set
                Me._INDIVIDUALSONLY = value
            End Set
        End Property
        
        Public Property OMITINDORGMATCHES() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._OMITINDORGMATCHES
            End Get
            Set
                Me._OMITINDORGMATCHES = value
            End Set
        End Property
        
        Public Property CREATEOUTPUTIDSET() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._CREATEOUTPUTIDSET
            End Get
            Set
                Me._CREATEOUTPUTIDSET = value
            End Set
        End Property
        
        Public Property OUTPUTIDSETNAME() As System.Activities.InArgument(Of String)
            Get
                Return Me._OUTPUTIDSETNAME
            End Get
            Set
                Me._OUTPUTIDSETNAME = value
            End Set
        End Property
        
        Public Property OVERWRITEOUTPUTIDSET() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            Get
                Return Me._OVERWRITEOUTPUTIDSET
            End Get
            Set
                Me._OVERWRITEOUTPUTIDSET = value
            End Set
        End Property
        
        ''' <summary>
        ''' Identical field-by-field copy to the AssignValues override; only arguments with a bound
        ''' expression reach fd, and every other field keeps what fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentMergeProcessEditFormData)
            ' Expression is checked before Get, so an unbound argument is never evaluated and
            ' cannot overwrite a field loaded by ExecuteDataFormLoad in this same class.
            If Not Me.NAME.Expression Is Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If Not Me.DESCRIPTION.Expression Is Nothing Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If Not Me.MERGECONFIGURATIONID.Expression Is Nothing Then
                fd.MERGECONFIGURATIONID = Me.MERGECONFIGURATIONID.Get(context)
            End If
            If Not Me.SOURCETABLEID.Expression Is Nothing Then
                fd.SOURCETABLEID = Me.SOURCETABLEID.Get(context)
            End If
            If Not Me.TARGETCRITERIA.Expression Is Nothing Then
                fd.TARGETCRITERIA = Me.TARGETCRITERIA.Get(context)
            End If
            If Not Me.FILTERSELECTIONID.Expression Is Nothing Then
                fd.FILTERSELECTIONID = Me.FILTERSELECTIONID.Get(context)
            End If
            If Not Me.MINSIMILARITY.Expression Is Nothing Then
                ' The Decimal rule holds here too: a bound MINSIMILARITY always writes a number
                ' and never Nothing.
                fd.MINSIMILARITY = Me.MINSIMILARITY.Get(context)
            End If
            If Not Me.DELETEDUPES.Expression Is Nothing Then
                fd.DELETEDUPES = Me.DELETEDUPES.Get(context)
            End If
            If Not Me.INDIVIDUALSONLY.Expression Is Nothing Then
                fd.INDIVIDUALSONLY = Me.INDIVIDUALSONLY.Get(context)
            End If
            If Not Me.OMITINDORGMATCHES.Expression Is Nothing Then
                fd.OMITINDORGMATCHES = Me.OMITINDORGMATCHES.Get(context)
            End If
            If Not Me.CREATEOUTPUTIDSET.Expression Is Nothing Then
                ' As in the AssignValues class, enabling CREATEOUTPUTIDSET does not force
                ' OUTPUTIDSETNAME or OVERWRITEOUTPUTIDSET to be bound.
                fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            End If
            If Not Me.OUTPUTIDSETNAME.Expression Is Nothing Then
                fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            End If
            If Not Me.OVERWRITEOUTPUTIDSET.Expression Is Nothing Then
                fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            End If
        End Sub
        
        ''' <summary>
        ''' Loads exactly as the Load activity does, passing provider and recordId to the client's
        ''' static LoadData and returning its result unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeProcessEditFormData
            ' Full qualification is required here. Unqualified, the name
            ' ConstituentMergeProcessEditForm would refer to this very class, which has no shared
            ' LoadData.
            Dim formData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergeProcessEditForm.LoadData(provider, recordId)
            
            Return formData
        End Function
        
        ''' <summary>
        ''' These catalog strings match the Load activity above word for word.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Merge Process Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit a constituent merge process parameter set."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Save activity for the second form data type, ConstituentMergeProcessEditForm2Data. It
    ''' overrides only the three catalog properties; the save behaviour comes from EditFormSave with
    ''' that type argument.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner)),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeProcessEditForm2 (Save)"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentMergeProcessEditForm2Save
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of ConstituentMergeProcessEditForm2Data)
        
        ''' <summary>
        ''' The name differs from the first form's only by the trailing " 2"; the description and
        ''' record type are the same text as the first form's.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Merge Process Edit Form 2"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit a constituent merge process parameter set."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The toolbox label and icon follow the pattern of the first form's Load activity, with
    ''' "ConstituentMergeProcessEditForm2 (Load)" as the label.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentMergeProcessEditForm2 (Load)")>  _
    Public NotInheritable Class ConstituentMergeProcessEditForm2Load
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of ConstituentMergeProcessEditForm2Data)
        
        ''' <summary>
        ''' Fetches the second form's data by passing provider and recordId to the client's
        ''' ConstituentMergeProcessEditForm2.LoadData and returning it unchanged; exceptions from
        ''' the call propagate.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeProcessEditForm2Data
            ' The Global prefix forces name lookup to start at the root namespace, so no nested
            ' namespace or local type with a matching leading name can capture the path.
            Dim formData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergeProcessEditForm2.LoadData(provider, recordId)
            
            Return formData
        End Function
        
        ''' <summary>
        ''' These three strings match those of ConstituentMergeProcessEditForm2Save above, which
        ''' works on the same form data type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Merge Process Edit Form 2"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit a constituent merge process parameter set."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property
    End Class
End Namespace
