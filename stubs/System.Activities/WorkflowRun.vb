' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' One run of a workflow: its instance ID, its extensions, and each activity prepared once for it.

Imports System.Activities.Tracking
Imports System.Collections.Concurrent
Imports System.Reflection

Namespace System.Activities

    ''' <summary>What one run knows about one activity: its argument properties, variables and implementation.</summary>
    Friend NotInheritable Class PreparedActivity
        Friend ReadOnly Run As WorkflowRun
        Friend ReadOnly ArgumentProperties As PropertyInfo()
        Friend ReadOnly Variables As New List(Of Variable)
        Friend ImplementationRoot As Activity

        Friend Sub New(run As WorkflowRun, argumentProperties As PropertyInfo())
            Me.Run = run
            Me.ArgumentProperties = argumentProperties
        End Sub
    End Class

    Friend NotInheritable Class WorkflowRun

        Private Shared ReadOnly ArgumentPropertiesByType As New ConcurrentDictionary(Of Type, PropertyInfo())

        Friend ReadOnly InstanceId As Guid = Guid.NewGuid()
        Private ReadOnly _extensions As List(Of Object)
        Private ReadOnly _prepared As New Dictionary(Of Activity, PreparedActivity)
        Private ReadOnly _supplied As New HashSet(Of Argument)

        Friend Sub New(extensions As List(Of Object))
            _extensions = extensions
        End Sub

        Friend Function GetExtension(Of T As Class)() As T
            For Each extension In _extensions
                Dim match = TryCast(extension, T)
                If match IsNot Nothing Then Return match
            Next
            Return Nothing
        End Function

        Friend Sub Track(record As TrackingRecord)
            For Each extension In _extensions
                Dim participant = TryCast(extension, TrackingParticipant)
                If participant IsNot Nothing Then participant.Track(record, TimeSpan.FromSeconds(30))
            Next
        End Sub

        ''' <summary>An argument whose value the host gave; it is not evaluated from its expression.</summary>
        Friend Sub Supply(argument As Argument, value As Object)
            argument.SetValue(value)
            _supplied.Add(argument)
        End Sub

        Friend Shared Function ArgumentPropertiesOf(type As Type) As PropertyInfo()
            Return ArgumentPropertiesByType.GetOrAdd(type,
                Function(t) Array.FindAll(t.GetProperties(BindingFlags.Public Or BindingFlags.Instance),
                    Function(p) p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso
                                GetType(Argument).IsAssignableFrom(p.PropertyType) AndAlso Not p.PropertyType.IsAbstract))
        End Function

        ''' <summary>
        ''' Once per activity per run: every unbound argument property gets an empty argument object,
        ''' then the activity builds its implementation or caches its metadata.
        ''' </summary>
        Friend Function Prepare(activity As Activity) As PreparedActivity
            Dim prepared As PreparedActivity = Nothing
            If _prepared.TryGetValue(activity, prepared) Then Return prepared
            prepared = New PreparedActivity(Me, ArgumentPropertiesOf(activity.GetType()))
            _prepared.Add(activity, prepared)
            ArgumentsOf(activity, prepared)
            activity.PrepareForRun(prepared)
            Return prepared
        End Function

        Private Shared Function ArgumentsOf(activity As Activity, prepared As PreparedActivity) As List(Of Argument)
            Dim arguments As New List(Of Argument)
            For Each p In prepared.ArgumentProperties
                Dim argument = DirectCast(p.GetValue(activity, Nothing), Argument)
                If argument Is Nothing Then
                    argument = DirectCast(Activator.CreateInstance(p.PropertyType), Argument)
                    p.SetValue(activity, argument, Nothing)
                End If
                arguments.Add(argument)
            Next
            Return arguments
        End Function

        ''' <summary>
        ''' Runs one activity instance to its end: arguments first (in arguments evaluated, out arguments
        ''' cleared), then its variables set to their defaults, then its work and the children it schedules.
        ''' </summary>
        Friend Sub Execute(instance As ActivityInstance)
            Dim activity As Activity = instance.Activity
            Dim prepared As PreparedActivity = Prepare(activity)
            instance.Prepared = prepared
            For Each argument In ArgumentsOf(activity, prepared)
                If Not _supplied.Contains(argument) Then argument.BeforeExecute(instance)
            Next
            For Each variable In prepared.Variables
                variable.Initialize(instance)
            Next
            activity.InternalExecute(instance)
        End Sub

        ''' <summary>Runs an expression activity under the given instance and gives back its result.</summary>
        Friend Function Evaluate(Of T)(expression As Activity(Of T), owner As ActivityInstance) As T
            Execute(New ActivityInstance(Me, expression, owner))
            Return expression.ResultValue
        End Function

    End Class

End Namespace
