' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' NativeActivity: an activity that schedules children itself and goes on in their completion callbacks.

Namespace System.Activities

    Public Delegate Sub CompletionCallback(context As NativeActivityContext, completedInstance As ActivityInstance)

    Public MustInherit Class NativeActivity
        Inherits Activity

        Protected MustOverride Sub Execute(context As NativeActivityContext)

        ''' <summary>
        ''' Runs once per run, before the first Execute. The runtime has already given every unbound
        ''' argument property an argument object, so the base has nothing more to register.
        ''' </summary>
        Protected Overridable Sub CacheMetadata(metadata As NativeActivityMetadata)
        End Sub

        Friend Overrides Sub PrepareForRun(prepared As PreparedActivity)
            CacheMetadata(New NativeActivityMetadata(prepared))
        End Sub

        ''' <summary>Execute, then the scheduled children in order, each followed by its callback.</summary>
        Friend Overrides Sub InternalExecute(instance As ActivityInstance)
            Dim context As New NativeActivityContext(instance)
            instance.RunWorkItem(Sub() Execute(context))
            instance.RunScheduled(context)
        End Sub

    End Class

    Public Structure NativeActivityMetadata

        Private ReadOnly _prepared As PreparedActivity

        Friend Sub New(prepared As PreparedActivity)
            _prepared = prepared
        End Sub

        ''' <summary>Prepares the child for this run now, as a child the activity will schedule.</summary>
        Public Sub AddImplementationChild(implementationChild As Activity)
            _prepared.Run.Prepare(implementationChild)
        End Sub

        ''' <summary>The variable is set to its default each time the activity starts.</summary>
        Public Sub AddImplementationVariable(implementationVariable As Variable)
            _prepared.Variables.Add(implementationVariable)
        End Sub

        Friend Sub AddScopeVariable(variable As Variable)
            _prepared.Variables.Add(variable)
        End Sub

    End Structure

End Namespace
