Imports System.Activities

''' <summary>
''' Get the Out arguments from the Record Operation and allow the user to specify new values form the out arguments
''' </summary>
Public MustInherit Class RecordOpParametersAssignValues(Of T)
    Inherits CodeActivity

#Region "Parameters"
    Private _Parameters As InOutArgument(Of T)
    ''' <summary>
    ''' The record operation out parameters which will be getting new values assigned
    ''' </summary>
    <RequiredArgument()>
    Public Property Parameters() As InOutArgument(Of T)
        Get
            Return _Parameters
        End Get
        Set(ByVal value As InOutArgument(Of T))
            _Parameters = value
        End Set
    End Property
#End Region

#Region "AssignValuesToParameters"
    ''' <summary>
    ''' Abstract method to be implemented to assign values to the out parameters
    ''' </summary>
    Protected MustOverride Sub AssignValuesToParameters(ByVal context As CodeActivityContext, ByVal params As T)
#End Region

#Region "Execute"
    ''' <summary>
    ''' Run the activity
    ''' </summary>
    Protected Overrides Sub Execute(ByVal context As CodeActivityContext)
        ' RequiredArgument makes workflow validation reject an unbound Parameters, so Get always
        ' has a location to read.
        Dim params As T = Parameters.Get(context)

        ' For a reference type, changes the subclass makes to the object's members are what reach
        ' the workflow.
        AssignValuesToParameters(context, params)

        ' Writes the value back to the InOut location after the subclass has had its turn.
        Parameters.Set(context, params)
    End Sub
#End Region

End Class
