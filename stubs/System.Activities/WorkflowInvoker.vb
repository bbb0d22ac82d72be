' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' WorkflowInvoker: the host's entry point. Runs an activity to its end on the calling thread.

Imports System.Activities.Hosting

Namespace System.Activities

    Public NotInheritable Class WorkflowInvoker

        Private ReadOnly _workflow As Activity
        Private ReadOnly _extensions As New WorkflowInstanceExtensionManager()

        Public Sub New(workflow As Activity)
            If workflow Is Nothing Then Throw New ArgumentNullException("workflow")
            _workflow = workflow
        End Sub

        ''' <summary>Extensions the activities find through GetExtension (tracking participants among them).</summary>
        Public ReadOnly Property Extensions As WorkflowInstanceExtensionManager
            Get
                Return _extensions
            End Get
        End Property

        Public Function Invoke() As IDictionary(Of String, Object)
            Return Invoke(DirectCast(Nothing, IDictionary(Of String, Object)))
        End Function

        ''' <summary>
        ''' Inputs go to the root's in and in/out arguments by name. Returns the root's out and in/out
        ''' arguments by name (Result among them). A fault comes out as the exception thrown.
        ''' </summary>
        Public Function Invoke(inputs As IDictionary(Of String, Object)) As IDictionary(Of String, Object)
            Dim run As New WorkflowRun(_extensions.CreateForRun())
            Dim prepared As PreparedActivity = run.Prepare(_workflow)
            Dim arguments As New Dictionary(Of String, Argument)
            For Each p In prepared.ArgumentProperties
                arguments(p.Name) = DirectCast(p.GetValue(_workflow, Nothing), Argument)
            Next

            If inputs IsNot Nothing Then
                For Each entry In inputs
                    Dim argument As Argument = Nothing
                    If Not arguments.TryGetValue(entry.Key, argument) OrElse Not argument.IsInput Then
                        Throw New ArgumentException("The activity has no in argument named '" & entry.Key & "'.", "inputs")
                    End If
                    run.Supply(argument, entry.Value)
                Next
            End If

            run.Execute(New ActivityInstance(run, _workflow, Nothing))

            Dim outputs As New Dictionary(Of String, Object)
            For Each p In prepared.ArgumentProperties
                Dim argument = DirectCast(p.GetValue(_workflow, Nothing), Argument)
                If argument.IsOutput Then outputs(p.Name) = argument.GetValue()
            Next
            Return outputs
        End Function

        Public Shared Function Invoke(workflow As Activity) As IDictionary(Of String, Object)
            Return New WorkflowInvoker(workflow).Invoke()
        End Function

        ''' <summary>Runs the activity and gives back its Result.</summary>
        Public Shared Function Invoke(Of TResult)(workflow As Activity(Of TResult)) As TResult
            Dim outputs = New WorkflowInvoker(workflow).Invoke()
            Return DirectCast(outputs("Result"), TResult)
        End Function

    End Class

End Namespace
