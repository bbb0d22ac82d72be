Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToIndividua" &  _
        "lEditForm2 (Assign Values)")>  _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm2AssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of RelationshipIndividualToIndividualEditForm2Data)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ISSPOUSE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ENDDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property RECIPROCALTYPECODEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._RECIPROCALTYPECODEID
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._RECIPROCALTYPECODEID = value
            End Set
        End Property
        
        Public Property RELATIONSHIPTYPECODEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._RELATIONSHIPTYPECODEID
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        
        Public Property ISSPOUSE() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._ISSPOUSE
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._ISSPOUSE = value
            End Set
        End Property
        
        Public Property STARTDATE() As System.Activities.InArgument(Of System.Nullable(Of Date))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._STARTDATE
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._STARTDATE = value
            End Set
        End Property
        
        Public Property ENDDATE() As System.Activities.InArgument(Of System.Nullable(Of Date))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._ENDDATE
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._ENDDATE = value
            End Set
        End Property
        
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        
        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As System.Activities.InArgument(Of Decimal)
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As System.Activities.InArgument(Of Decimal)
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        
        Public Property PRIMARYRECOGNITIONTYPECODEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._PRIMARYRECOGNITIONTYPECODEID
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property
        
        Public Property RECIPROCALRECOGNITIONTYPECODEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me._RECIPROCALRECOGNITIONTYPECODEID
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set
                Me._RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As RelationshipIndividualToIndividualEditForm2Data)
            If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            If Me.ISSPOUSE.Expression IsNot Nothing Then fd.ISSPOUSE = Me.ISSPOUSE.Get(context)
            If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
            If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
            If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End Sub
        
    End Class
    
End Namespace
