' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' Execution properties: named values an activity instance adds for itself and the children it schedules.

Namespace System.Activities

    ''' <summary>A property that sets the thread up before each piece of work it covers and cleans it afterwards.</summary>
    Public Interface IExecutionProperty
        Sub SetupWorkflowThread()
        Sub CleanupWorkflowThread()
    End Interface

    Public NotInheritable Class ExecutionProperties

        Private ReadOnly _instance As ActivityInstance

        Friend Sub New(instance As ActivityInstance)
            _instance = instance
        End Sub

        ''' <summary>Adds to this instance's own scope; a name already there is an error.</summary>
        Public Sub Add(name As String, [property] As Object)
            If _instance.Properties.ContainsKey(name) Then
                Throw New ArgumentException("An execution property named '" & name & "' is already defined in this scope.", "name")
            End If
            _instance.Properties.Add(name, [property])
        End Sub

        ''' <summary>Removes from this instance's own scope only.</summary>
        Public Function Remove(name As String) As Boolean
            Return _instance.Properties.Remove(name)
        End Function

        ''' <summary>The nearest value under the name, from this instance up through the ones that scheduled it.</summary>
        Public Function Find(name As String) As Object
            Return _instance.FindProperty(name)
        End Function

    End Class

End Namespace
