' Stand-in for Windows Workflow Foundation 4's System.ServiceModel.Activities (not in Mono), written from the project's callers.
' WorkflowServiceHost: a WCF service host whose workflows get the extensions registered on it.

Imports System.Activities.Hosting
Imports System.ServiceModel
Imports System.ServiceModel.Description

Namespace System.ServiceModel.Activities

    Public Class WorkflowServiceHost
        Inherits ServiceHostBase

        Private ReadOnly _workflowExtensions As New WorkflowInstanceExtensionManager()

        Public ReadOnly Property WorkflowExtensions As WorkflowInstanceExtensionManager
            Get
                Return _workflowExtensions
            End Get
        End Property

        ''' <summary>A workflow host implements no contract of its own.</summary>
        Protected Overrides Function CreateDescription(ByRef implementedContracts As IDictionary(Of String, ContractDescription)) As ServiceDescription
            implementedContracts = New Dictionary(Of String, ContractDescription)()
            Return New ServiceDescription()
        End Function

    End Class

End Namespace
