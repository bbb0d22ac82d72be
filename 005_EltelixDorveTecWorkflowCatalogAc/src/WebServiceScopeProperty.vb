' An execution property that the workflow runtime calls around each slice of work on a thread.
' Setup saves the thread's current descriptor and installs this scope's own; Cleanup puts the
' saved one back. That swap is how descendant activities, including the tracking steps, find the
' enclosing scope's descriptor through the thread-static Current slot.
Imports System
Imports System.Activities
Imports System.Runtime.Serialization


<Serializable()> _
<DataContract()> _
Public NotInheritable Class WebServiceScopeProperty
  Implements IExecutionProperty

  ''' <summary>
  ''' Parameterless constructor for deserialization; the descriptor stays Nothing until it is set.
  ''' </summary>
  Public Sub New()

  End Sub

  Public Sub New(descriptor As WebServiceScopeDescriptor)
    _currentDescriptor = descriptor
  End Sub

  <DataMember(EmitDefaultValue:=False)> _
  Public Property Descriptor() As WebServiceScopeDescriptor
    Get
      Return _currentDescriptor
    End Get
    Set(ByVal value As WebServiceScopeDescriptor)
      _currentDescriptor = value
    End Set
  End Property

  Private _currentDescriptor As WebServiceScopeDescriptor
  ''' <summary>
  ''' Not a DataMember; it lives only between SetupWorkflowThread and CleanupWorkflowThread.
  ''' </summary>
  Private _originalDescriptor As WebServiceScopeDescriptor

  Public Sub CleanupWorkflowThread() Implements IExecutionProperty.CleanupWorkflowThread
    WebServiceScopeDescriptor.Current = _originalDescriptor
    _originalDescriptor = Nothing
  End Sub

  Public Sub SetupWorkflowThread() Implements IExecutionProperty.SetupWorkflowThread
    _originalDescriptor = WebServiceScopeDescriptor.Current
    WebServiceScopeDescriptor.Current = _currentDescriptor
  End Sub

End Class
