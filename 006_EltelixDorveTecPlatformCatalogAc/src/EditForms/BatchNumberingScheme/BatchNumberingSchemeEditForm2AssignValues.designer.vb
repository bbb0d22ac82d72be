#Region "Using directives"
Imports System
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.Runtime.CompilerServices
#End Region

Namespace EditForms.BatchNumberingScheme
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchNumberingSchemeEditForm2 (Assign Values)"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class BatchNumberingSchemeEditForm2AssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data)
    
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub
    
    '''<summary>
    '''NAME property
    '''</summary>
    Public Property [NAME]() As Global.System.Activities.InArgument(Of String)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._NAME
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._NAME = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _NAME As Global.System.Activities.InArgument(Of String)
    
    '''<summary>
    '''NUMBERINGSCHEMECODE property
    '''</summary>
    Public Property [NUMBERINGSCHEMECODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.NUMBERINGSCHEMECODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._NUMBERINGSCHEMECODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._NUMBERINGSCHEMECODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _NUMBERINGSCHEMECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.NUMBERINGSCHEMECODEVALUES)
    
    '''<summary>
    '''ACTUALSEQUENCE property
    '''</summary>
    Public Property [ACTUALSEQUENCE]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._ACTUALSEQUENCE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._ACTUALSEQUENCE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _ACTUALSEQUENCE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
    
    '''<summary>
    '''SEQUENCEPLACECODE property
    '''</summary>
    Public Property [SEQUENCEPLACECODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.SEQUENCEPLACECODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._SEQUENCEPLACECODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._SEQUENCEPLACECODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _SEQUENCEPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.SEQUENCEPLACECODEVALUES)
    
    '''<summary>
    '''SEQUENCESEPARATORCODE property
    '''</summary>
    Public Property [SEQUENCESEPARATORCODE]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._SEQUENCESEPARATORCODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._SEQUENCESEPARATORCODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _SEQUENCESEPARATORCODE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
    
    '''<summary>
    '''NUMBERFORMATCODE property
    '''</summary>
    Public Property [NUMBERFORMATCODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.NUMBERFORMATCODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._NUMBERFORMATCODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._NUMBERFORMATCODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _NUMBERFORMATCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.NUMBERFORMATCODEVALUES)
    
    '''<summary>
    '''INCLUDELABEL property
    '''</summary>
    Public Property [INCLUDELABEL]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._INCLUDELABEL
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._INCLUDELABEL = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _INCLUDELABEL As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''USERDEFINEDLABEL property
    '''</summary>
    Public Property [USERDEFINEDLABEL]() As Global.System.Activities.InArgument(Of String)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._USERDEFINEDLABEL
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._USERDEFINEDLABEL = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _USERDEFINEDLABEL As Global.System.Activities.InArgument(Of String)
    
    '''<summary>
    '''LABELPLACECODE property
    '''</summary>
    Public Property [LABELPLACECODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.LABELPLACECODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._LABELPLACECODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._LABELPLACECODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _LABELPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.LABELPLACECODEVALUES)
    
    '''<summary>
    '''LABELSEPARATORCODE property
    '''</summary>
    Public Property [LABELSEPARATORCODE]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._LABELSEPARATORCODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._LABELSEPARATORCODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _LABELSEPARATORCODE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
    
    '''<summary>
    '''INCLUDEDATEFORMAT property
    '''</summary>
    Public Property [INCLUDEDATEFORMAT]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._INCLUDEDATEFORMAT
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._INCLUDEDATEFORMAT = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _INCLUDEDATEFORMAT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''DATEFORMATCODE property
    '''</summary>
    Public Property [DATEFORMATCODE]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._DATEFORMATCODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._DATEFORMATCODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _DATEFORMATCODE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
    
    '''<summary>
    '''DATEFORMATPLACECODE property
    '''</summary>
    Public Property [DATEFORMATPLACECODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.DATEFORMATPLACECODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._DATEFORMATPLACECODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._DATEFORMATPLACECODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _DATEFORMATPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.DATEFORMATPLACECODEVALUES)
    
    '''<summary>
    '''DATESEPARATORCODE property
    '''</summary>
    Public Property [DATESEPARATORCODE]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._DATESEPARATORCODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._DATESEPARATORCODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _DATESEPARATORCODE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Byte))
    
    '''<summary>
    '''EXCEPTIONBATCHNUMBERCODE property
    '''</summary>
    Public Property [EXCEPTIONBATCHNUMBERCODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.EXCEPTIONBATCHNUMBERCODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._EXCEPTIONBATCHNUMBERCODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._EXCEPTIONBATCHNUMBERCODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _EXCEPTIONBATCHNUMBERCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data.EXCEPTIONBATCHNUMBERCODEVALUES)
    
    '''<summary>
    '''INCLUDEEXCEPTIONPREFIX property
    '''</summary>
    Public Property [INCLUDEEXCEPTIONPREFIX]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._INCLUDEEXCEPTIONPREFIX
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._INCLUDEEXCEPTIONPREFIX = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _INCLUDEEXCEPTIONPREFIX As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''EXCEPTIONPREFIX property
    '''</summary>
    Public Property [EXCEPTIONPREFIX]() As Global.System.Activities.InArgument(Of String)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._EXCEPTIONPREFIX
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._EXCEPTIONPREFIX = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _EXCEPTIONPREFIX As Global.System.Activities.InArgument(Of String)
    
    '''<summary>
    '''AssignValuesToFormData method
    '''</summary>
    Protected Overrides Sub [AssignValuesToFormData](ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data)
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If
        If NUMBERINGSCHEMECODE.Expression IsNot Nothing Then
            fd.NUMBERINGSCHEMECODE = NUMBERINGSCHEMECODE.Get(context)
        End If
        If ACTUALSEQUENCE.Expression IsNot Nothing Then
            fd.ACTUALSEQUENCE = ACTUALSEQUENCE.Get(context)
        End If
        If SEQUENCEPLACECODE.Expression IsNot Nothing Then
            fd.SEQUENCEPLACECODE = SEQUENCEPLACECODE.Get(context)
        End If
        If SEQUENCESEPARATORCODE.Expression IsNot Nothing Then
            fd.SEQUENCESEPARATORCODE = SEQUENCESEPARATORCODE.Get(context)
        End If
        If NUMBERFORMATCODE.Expression IsNot Nothing Then
            fd.NUMBERFORMATCODE = NUMBERFORMATCODE.Get(context)
        End If
        If INCLUDELABEL.Expression IsNot Nothing Then
            fd.INCLUDELABEL = INCLUDELABEL.Get(context)
        End If
        If USERDEFINEDLABEL.Expression IsNot Nothing Then
            fd.USERDEFINEDLABEL = USERDEFINEDLABEL.Get(context)
        End If
        If LABELPLACECODE.Expression IsNot Nothing Then
            fd.LABELPLACECODE = LABELPLACECODE.Get(context)
        End If
        If LABELSEPARATORCODE.Expression IsNot Nothing Then
            fd.LABELSEPARATORCODE = LABELSEPARATORCODE.Get(context)
        End If
        If INCLUDEDATEFORMAT.Expression IsNot Nothing Then
            fd.INCLUDEDATEFORMAT = INCLUDEDATEFORMAT.Get(context)
        End If
        If DATEFORMATCODE.Expression IsNot Nothing Then
            fd.DATEFORMATCODE = DATEFORMATCODE.Get(context)
        End If
        If DATEFORMATPLACECODE.Expression IsNot Nothing Then
            fd.DATEFORMATPLACECODE = DATEFORMATPLACECODE.Get(context)
        End If
        If DATESEPARATORCODE.Expression IsNot Nothing Then
            fd.DATESEPARATORCODE = DATESEPARATORCODE.Get(context)
        End If
        If EXCEPTIONBATCHNUMBERCODE.Expression IsNot Nothing Then
            fd.EXCEPTIONBATCHNUMBERCODE = EXCEPTIONBATCHNUMBERCODE.Get(context)
        End If
        If INCLUDEEXCEPTIONPREFIX.Expression IsNot Nothing Then
            fd.INCLUDEEXCEPTIONPREFIX = INCLUDEEXCEPTIONPREFIX.Get(context)
        End If
        If EXCEPTIONPREFIX.Expression IsNot Nothing Then
            fd.EXCEPTIONPREFIX = EXCEPTIONPREFIX.Get(context)
        End If
    End Sub
    
End Class

End Namespace
