' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' The extensions a host offers its workflows: objects given as they are, or made by a function once per run.

Namespace System.Activities.Hosting

    Public Class WorkflowInstanceExtensionManager

        Private ReadOnly _registrations As New List(Of Func(Of Object))

        Public Overridable Sub Add(singletonExtension As Object)
            If singletonExtension Is Nothing Then Throw New ArgumentNullException("singletonExtension")
            _registrations.Add(Function() singletonExtension)
        End Sub

        Public Overridable Sub Add(Of T As Class)(extensionCreationFunction As Func(Of T))
            If extensionCreationFunction Is Nothing Then Throw New ArgumentNullException("extensionCreationFunction")
            _registrations.Add(Function() extensionCreationFunction())
        End Sub

        ''' <summary>The extensions for one run, in the order they were added.</summary>
        Friend Function CreateForRun() As List(Of Object)
            Dim extensions As New List(Of Object)
            For Each registration In _registrations
                Dim extension As Object = registration()
                If extension IsNot Nothing Then extensions.Add(extension)
            Next
            Return extensions
        End Function

    End Class

End Namespace
