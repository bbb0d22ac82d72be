Option Strict On

#Region " Imports "
Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml
Imports System.ComponentModel

#End Region

''' <summary>
''' Task definition read from the bb_dorvetec_task namespace, while the action elements held in
''' Item belong to bb_dorvetec_commontypes.
''' </summary>
<System.Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.ComponentModel.DesignerCategory("code"), _
System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_task"), _
System.Xml.Serialization.XmlRoot(Namespace:="bb_dorvetec_task", IsNullable:=False), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public NotInheritable Class TaskSpec
    Inherits CatalogBase

#Region " Private Members "

    ''' <summary>
    ''' Compiled once for the type and reused by every validating load, together with the common
    ''' type schemas it references.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = _
        Common.CreateSchemaSet("TaskSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

#End Region

#Region " Public Members "

    ''' <summary>
    ''' The resource file associated with the task.
    ''' </summary>
    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' The implementation of the task creating the action.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("ShowPage", GetType(ShowPageActionDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("ShowDataForm", GetType(ShowDataFormActionDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("BrowseQueryResults", GetType(BrowseQueryResultsDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("StartTaskWizard", GetType(StartTaskWizardDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("StartBusinessProcess", GetType(StartBusinessProcessAction), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("ShowReport", GetType(ShowReportActionDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("ShowAddDataForm", GetType(ShowAddDataFormActionDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("RunBusinessProcess", GetType(RunBusinessProcessDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("ExecuteRecordOperation", GetType(ExecuteRecordOperationActionDescriptor), Namespace:="bb_dorvetec_commontypes"), _
    System.Xml.Serialization.XmlElement("ExecuteCLRAction", GetType(ExecuteCLRActionDescriptor), Namespace:="bb_dorvetec_commontypes")> _
    Public Item As Object

    ''' <summary>
    ''' The Key used to retrieve help topic info.
    ''' </summary>
    Public HelpKey As String

    ''' <summary>
    ''' The snap-in implementation that determines whether this task is visible.
    ''' </summary>
    Public ShellTaskFilter As CLRCatalogImplementation

    ''' <summary>
    ''' The task wizard associated with the task.
    ''' </summary>
    Public TaskWizardInfo As TaskWizardInfoType

    ''' <summary>
    ''' The pervasive search options for the task, if any. Pervasive search options determine whether the task will be
    ''' added as context menu item to search results lists.
    ''' </summary>
    Public PervasiveSearchOptions As TaskPervasiveSearchOptions

    ''' <summary>
    ''' The global add menu options for the task, if any. Global add menu options determine whether tasks for quickly adding
    ''' records are available from a global Add Record menu.
    ''' </summary>
    Public GlobalAddMenuOptions As TaskGlobalAddMenuOptions

    ''' <summary>
    ''' The image associated with the task.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public ImageKey As String

    ''' <summary>
    ''' The small image associated with the task.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public SmallImageKey As String

    ''' <summary>
    ''' The functional area to which the task pertains.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public FunctionalAreaID As System.Guid

    ''' <summary>
    ''' The taskgroup to which this task belongs.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public TaskGroup As String

    ''' <summary>
    ''' The icon for the TaskGroup.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public TaskGroupImageKey As String

    ''' <summary>
    ''' A logical group identifier
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Sequence As Integer

    ''' <summary>
    ''' The resourcekey corresponding to the name of this task. 
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue("")> _
    Public NameResourceKey As String = ""

    ''' <summary>
    ''' The resourcekey corresponding to the description of this task. 
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue("")> _
    Public DescriptionResourceKey As String = ""

    ''' <summary>
    ''' The resourcekey corresponding to the TaskGroup of this task. 
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue("")> _
    Public TaskGroupResourceKey As String = ""

    ''' <summary>
    ''' Set to true if this task should be displayed as an action; false if it can be displayed only as a task.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue(False)> _
    Public DisplayAsAction As Boolean = False

    ''' <summary>
    ''' Set to true if this task should be displayed append a separator before; false otherwise.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue(False)> _
    Public AppendSeparator As Boolean = False

    ''' <summary>
    ''' Is this task visible by default on forms and in taskspaces. Clients may choose to set visible to false to leave
    ''' a task unexposed in the UI.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue(True)> _
    Public Visible As Boolean = True

    ''' <summary>
    ''' The folder to which this task belongs.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Folder As String

    ''' <summary>
    ''' The resourcekey corresponding to the Folder of this task.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), System.ComponentModel.DefaultValue("")> _
    Public FolderResourceKey As String = ""

    ''' <summary>
    ''' The icon for the Folder.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public FolderImageKey As String

    ''' <summary>
    ''' Set to true if the folder this task is contained in can be removed; false otherwise.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
    System.ComponentModel.DefaultValue(True)> _
    Public IsCustomizable As Boolean = True

    ''' <summary>
    ''' The sub-folder under the Folder to which this task belongs.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public FolderTaskGroup As String

    ''' <summary>
    ''' The resourcekey corresponding to the TaskGroup of this task.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), System.ComponentModel.DefaultValue("")> _
    Public FolderTaskGroupResourceKey As String = ""

    ''' <summary>
    ''' The icon for the FolderTaskGroup.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public FolderTaskGroupImageKey As String

    ''' <summary>
    ''' Set to true if this task should be included in a functional area's default tab group; false otherwise.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue(False)> _
    Public IsFunctionalAreaDefault As Boolean = False

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Loads a task from XML. With bValidate False only deserialization happens, so both the
    ''' schema and the rules in Validate are skipped.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As TaskSpec
        If Not bValidate Then
            Return Common.CreateFromXML(Of TaskSpec)(xml)
        End If

        ' The schema is enforced while deserializing, so Validate only runs on documents that
        ' passed TaskSpec.xsd.
        Dim tspec As TaskSpec = Common.CreateFromXML(Of TaskSpec)(xml, _schemaSet)
        Validate(tspec)
        Return tspec
    End Function

    ''' <summary>
    ''' Validates the input task spec.
    ''' </summary>
    Public Shared Sub Validate(ByVal spec As TaskSpec)

        ' FunctionalAreaID is a value type, so a missing attribute leaves it at Guid.Empty,
        ' and that is how a missing functional area is detected.
        If spec.FunctionalAreaID = Guid.Empty Then
            Throw New System.Exception("Functional area is required.")
        End If

        ' Len returns 0 for Nothing as well as for an empty string, so keys that are unset do
        ' not demand a resource file. FolderResourceKey is not part of this check.
        If Len(spec.NameResourceKey) > 0 OrElse Len(spec.DescriptionResourceKey) > 0 OrElse _
        Len(spec.TaskGroupResourceKey) > 0 OrElse Len(spec.FolderTaskGroupResourceKey) > 0 Then
            If spec.ResourceFile Is Nothing Then
                Throw New System.Exception("A resourcekey has been specified but the ResourceFile element has not been defined for this task.")
            End If
        End If

        ' Read once and passed to the helpers below. Item types without a context (ShowReport,
        ' BrowseQueryResults, RunBusinessProcess, StartTaskWizard) yield Nothing here and skip
        ' the context checks.
        Dim actionContext As ActionContext = spec.ActionContext
        ' ValidContextForTask also accepts None; every other context type fails here.
        If actionContext IsNot Nothing AndAlso Not ValidContextForTask(actionContext) Then
            Throw New System.Exception("The action for task '" & spec.Name & "' specifies a context type of " & TypeName(actionContext.Item) & " but only SearchListReturnValue and Expression are valid.")
        End If

        ' A context of None supplies no context ID, so an IDMapper that takes its source ID
        ' from the context would have nothing to map.
        If actionContext IsNot Nothing AndAlso actionContext.ContextType = ActionContext.ActionContextType.None AndAlso actionContext.IDMapperDescriptor IsNot Nothing _
            AndAlso actionContext.IDMapperDescriptor.SourceIDValueSource = IDMapperSourceIDValueSource.ContextID Then
            Throw New System.Exception("The context of the task '" & spec.Name & "' refers to an IDMapper that requires a context ID, but no context is specified.")
        End If

        ' Only ShowAddDataForm, ShowDataForm, ExecuteRecordOperation, StartBusinessProcess and
        ' ExecuteCLRAction items can carry an event. The four section and page event types
        ' below are rejected for tasks, and any other event type passes.
        If spec.PostActionEvent IsNot Nothing Then
            If spec.PostActionEvent.EventType = PostActionEvent.PostActionEventType.RefreshSection Then
                Throw New System.Exception("The PostActionEvent for task '" & spec.Name & "' specified the RefreshSection event but this event type is only valid for section actions.")
            End If
            If spec.PostActionEvent.EventType = PostActionEvent.PostActionEventType.CustomSectionMethod Then
                Throw New System.Exception("The PostActionEvent for task '" & spec.Name & "' specified the CustomSectionMethod event but this event type is only valid for actions on custom sections.")
            End If
            If spec.PostActionEvent.EventType = PostActionEvent.PostActionEventType.RefreshOtherSections Then
                Throw New System.Exception("The PostActionEvent for task '" & spec.Name & "' specified the RefreshOtherSections event but this event type is only valid for page actions.")
            End If
            If spec.PostActionEvent.EventType = PostActionEvent.PostActionEventType.SectionModelAction Then
                Throw New System.Exception("The PostActionEvent for task '" & spec.Name & "' specified the SectionModelAction event but this event type is only valid for actions on" & _
                                           "custom UI model sections and data form sections.")
            End If
        End If

        ' Only ShowAddDataForm, ShowDataForm and StartBusinessProcess items expose default
        ' values; for other items this is Nothing. Each value must use the Expression context,
        ' meaning a literal, and the first one that does not fails.
        If spec.FormDefaultValues IsNot Nothing Then
            For Each formValue As FormFieldDefaultValueType In spec.FormDefaultValues
                If formValue.Value.ContextType <> FormFieldDefaultValueContext.FormFieldDefaultValueContextType.Expression Then
                    Throw New System.Exception("One of the field default values for task '" & spec.Name & "' specifies a value context type of " & TypeName(formValue.Value.Item) & " but only literals are allowed by using the Expression type.")
                End If
            Next
        End If

        ' An empty or missing folder is not checked.
        If Len(spec.Folder) > 0 Then
            ValidateFolder(spec.Folder)
        End If

        ' Has an effect only when PervasiveSearchOptions is set.
        ValidatePervasiveSearchOptions(spec, actionContext)

        ' Has an effect only when GlobalAddMenuOptions is set.
        ValidateGlobalAddMenuOptions(spec, actionContext)

        ' The TaskWizardInfo check must come first, because TaskStatusInfoImplementationType
        ' reads TaskWizardInfo.TaskStatusInfo without checking it for Nothing.
        If spec.TaskWizardInfo IsNot Nothing AndAlso _
        spec.TaskStatusInfoImplementationType = CatalogImplementationType.SP Then
            ' An SP implementation type means Item holds the SPCatalogImplementation that this
            ' cast expects.
            Dim spImplementation As SPCatalogImplementation = _
                DirectCast(spec.TaskWizardInfo.TaskStatusInfo.Item, SPCatalogImplementation)
            SPCatalogImplementation.Validate(spImplementation, spec.CatalogType)
        End If

        ' Runs last, after the folder, pervasive search and stored procedure checks.
        ValidateFunctionalAreaDefault(spec, actionContext)
    End Sub

    ''' <summary>
    ''' Validates the folder.
    ''' </summary>
    Private Shared Sub ValidateFolder(ByVal folder As String)
        If folder.Contains("|") Then
            Throw New System.Exception("The folder '" & folder & "' contains an invalid character ('|')")
        End If

        ' VB string literals do not treat the backslash as an escape, so this matches two
        ' backslashes in a row. 'Reports\Monthly' is allowed; 'Reports\\Monthly' fails.
        If folder.Contains("\\") Then
            Throw New System.Exception("The folder '" & folder & "' contains an invalid character sequence ('\\')")
        End If
    End Sub

    ''' <summary>
    ''' Both Nothing and None count as valid, so a task may have no context at all.
    ''' </summary>
    Private Shared Function ValidContextForTask(ByVal context As ActionContext) As Boolean
        If context Is Nothing Then
            Return True
        End If

        Select Case (context.ContextType)
            Case ActionContext.ActionContextType.None, ActionContext.ActionContextType.Expression, ActionContext.ActionContextType.SearchListReturnValue
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' If this is a pervasive search option, validates that it can be created.
    ''' </summary>
    Private Shared Sub ValidatePervasiveSearchOptions(ByVal spec As TaskSpec, ByVal actionContext As ActionContext)
        If spec.PervasiveSearchOptions IsNot Nothing Then
            ' ShowPage is the only action type accepted for pervasive search. The context must
            ' also be SearchListReturnValue, and a missing context fails as well.
            Dim showPageDescriptor As ShowPageActionDescriptor = TryCast(spec.Item, ShowPageActionDescriptor)
            If showPageDescriptor Is Nothing Then
                Throw New System.Exception("A task can only be added to pervasive search if its action type is ShowPage.")
            End If

            If actionContext Is Nothing OrElse actionContext.ContextType <> ActionContext.ActionContextType.SearchListReturnValue Then
                Throw New System.Exception("A task can only be added to pervasive search if it has an action context of SearchListReturnValue.")
            End If
        End If
    End Sub
    Private Shared Sub ValidateGlobalAddMenuOptions(ByVal spec As TaskSpec, ByVal actionContext As ActionContext)
        If spec.GlobalAddMenuOptions IsNot Nothing Then
            Dim showPageDescriptor As ShowAddDataFormActionDescriptor = TryCast(spec.Item, ShowAddDataFormActionDescriptor)
            If showPageDescriptor Is Nothing Then
                Throw New System.Exception("A task can only be added to the global add menu if its action type is ShowAddDataForm.")
            End If

            If actionContext IsNot Nothing AndAlso actionContext.ContextType <> ActionContext.ActionContextType.None Then
                Throw New System.Exception("A task can only be added to the global add menu if it has no action context.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires a ShowPage action with no context object at all. A ShowPage task whose context
    ''' exists, even with type None, fails.
    ''' </summary>
    Private Shared Sub ValidateFunctionalAreaDefault(ByVal spec As TaskSpec, ByVal actionContext As ActionContext)
        If spec.IsFunctionalAreaDefault Then
            ' TaskActionType throws for an Item of an unrecognized type, including Nothing, so
            ' that error can surface here instead of the ShowPage message.
            If spec.TaskActionType <> ActionItemType.ShowPage Then
                Throw New System.Exception("A task can only have IsFunctionalAreaDefaul set to true if the action type is ShowPage.")
            End If

            If actionContext IsNot Nothing Then
                Throw New System.Exception("A task can only have IsFunctionalAreaDefaul set to true if the action type is ShowPage and the action context is nothing.")
            End If
        End If
    End Sub


#Region " Internal Properties "

    ''' <summary>
    ''' Returns a TaskActionType as defined by the Item property. 
    ''' </summary>
    ''' <value>The task action type.</value>
    ''' <remarks>
    ''' This property is used for notification's sake when creating task content.
    ''' </remarks>
    Public ReadOnly Property TaskActionType() As ActionItemType
        Get
            ' Maps the concrete Item type to its enum value. An Item of any other type, or
            ' Nothing, throws, and the message gives TypeName of the item.
            If TypeOf (Me.Item) Is ExecuteCLRActionDescriptor Then
                Return ActionItemType.ExecuteCLRAction
            ElseIf TypeOf (Me.Item) Is ExecuteRecordOperationActionDescriptor Then
                Return ActionItemType.ExecuteRecordOperation
            ElseIf TypeOf (Me.Item) Is ShowAddDataFormActionDescriptor Then
                Return ActionItemType.ShowAddDataForm
            ElseIf TypeOf (Me.Item) Is ShowDataFormActionDescriptor Then
                Return ActionItemType.ShowDataForm
            ElseIf TypeOf (Me.Item) Is ShowPageActionDescriptor Then
                Return ActionItemType.ShowPage
            ElseIf TypeOf (Me.Item) Is ShowReportActionDescriptor Then
                Return ActionItemType.ShowReport
            ElseIf TypeOf (Me.Item) Is StartBusinessProcessAction Then
                Return ActionItemType.StartBusinessProcess
            ElseIf TypeOf (Me.Item) Is BrowseQueryResultsDescriptor Then
                Return ActionItemType.BrowseQueryResults
            ElseIf TypeOf (Me.Item) Is RunBusinessProcessDescriptor Then
                Return ActionItemType.RunBusinessProcess
            ElseIf TypeOf (Me.Item) Is StartTaskWizardDescriptor Then
                Return ActionItemType.StartTaskWizard
            Else
                Throw New System.Exception("Action type '" & TypeName(Me.Item) & "' has not been implemented")
            End If
        End Get
    End Property

    Public ReadOnly Property ActionContext() As ActionContext
        Get
            ' Only six action types carry a context. ShowReport, BrowseQueryResults,
            ' RunBusinessProcess and StartTaskWizard return Nothing.
            If TypeOf (Me.Item) Is ShowPageActionDescriptor Then
                Return DirectCast(Me.Item, ShowPageActionDescriptor).ActionContext
            ElseIf TypeOf (Me.Item) Is ShowAddDataFormActionDescriptor Then
                Return DirectCast(Me.Item, ShowAddDataFormActionDescriptor).ActionContext
            ElseIf TypeOf (Me.Item) Is ShowDataFormActionDescriptor Then
                Return DirectCast(Me.Item, ShowDataFormActionDescriptor).ActionContext
            ElseIf TypeOf (Me.Item) Is ExecuteRecordOperationActionDescriptor Then
                Return DirectCast(Me.Item, ExecuteRecordOperationActionDescriptor).ActionContext
            ElseIf TypeOf (Me.Item) Is StartBusinessProcessAction Then
                Return DirectCast(Me.Item, StartBusinessProcessAction).ActionContext
            ElseIf TypeOf (Me.Item) Is ExecuteCLRActionDescriptor Then
                Return DirectCast(Me.Item, ExecuteCLRActionDescriptor).ActionContext

            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property PostActionEvent() As PostActionEvent
        Get
            ' ShowPage, ShowReport, BrowseQueryResults, RunBusinessProcess and StartTaskWizard
            ' carry no post-action event and return Nothing.
            If TypeOf (Me.Item) Is ShowAddDataFormActionDescriptor Then
                Return DirectCast(Me.Item, ShowAddDataFormActionDescriptor).PostActionEvent
            ElseIf TypeOf (Me.Item) Is ShowDataFormActionDescriptor Then
                Return DirectCast(Me.Item, ShowDataFormActionDescriptor).PostActionEvent
            ElseIf TypeOf (Me.Item) Is ExecuteRecordOperationActionDescriptor Then
                Return DirectCast(Me.Item, ExecuteRecordOperationActionDescriptor).PostActionEvent
            ElseIf TypeOf (Me.Item) Is StartBusinessProcessAction Then
                Return DirectCast(Me.Item, StartBusinessProcessAction).PostActionEvent
            ElseIf TypeOf (Me.Item) Is ExecuteCLRActionDescriptor Then
                Return DirectCast(Me.Item, ExecuteCLRActionDescriptor).PostActionEvent
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns the default value information for this item.
    ''' </summary>
    Friend ReadOnly Property FormDefaultValues() As FormFieldDefaultValueType()
        Get
            ' Any item type other than these three returns Nothing, and Validate then skips
            ' the default value check.
            If TypeOf (Me.Item) Is ShowAddDataFormActionDescriptor Then
                Return DirectCast(Me.Item, ShowAddDataFormActionDescriptor).FormDefaultValues
            ElseIf TypeOf (Me.Item) Is ShowDataFormActionDescriptor Then
                Return DirectCast(Me.Item, ShowDataFormActionDescriptor).FormDefaultValues
            ElseIf TypeOf (Me.Item) Is StartBusinessProcessAction Then
                Return DirectCast(Me.Item, StartBusinessProcessAction).FormDefaultValues
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns TRUE if this spec contains .net implementation
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            'NOTE: this will become suspect when/if we implement other .NET facilities.
            If Me.ShellTaskFilter IsNot Nothing Then
                ' Only ShellTaskFilter is considered; an ExecuteCLRAction in Item does not
                ' make this True.
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the implementation type of the task status info, or CatalogImplementationType.none
    ''' if the task status info is not specified
    ''' </summary>
    ''' <value>The task status info implementation type.</value>
    ''' <remarks>
    ''' This is used as a convenience so that callers don't need to remember the various
    ''' locations that task status info might be located in either the schema or non-schema
    ''' based implementation classes.
    ''' </remarks>
    Public ReadOnly Property TaskStatusInfoImplementationType() As CatalogImplementationType
        Get
            ' Reads TaskWizardInfo without a Nothing check, so callers test TaskWizardInfo
            ' first, as Validate does.
            Return Common.GetCatalogImplementationType(TaskWizardInfo.TaskStatusInfo.Item)
        End Get
    End Property

#End Region

#End Region


End Class
