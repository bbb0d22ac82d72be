' Base activity for filling a FormData of type T inside a workflow. Execute fetches the in/out
' FormData and creates a new T when it is Nothing. It then passes the object to the subclass's
' AssignValuesToFormData and stores it back into the argument.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

''' <summary>
''' Extensibility point. 
''' </summary>
Public MustInherit Class FormDataAssignValues(Of T As {FormData, New})
    Inherits CodeActivity

    Protected MustOverride Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As T)

    <RequiredArgument>
    Public Property FormData As InOutArgument(Of T)

    Protected Overrides Sub Execute(context As CodeActivityContext)
        Dim fd As T = FormData.Get(context)
        If fd Is Nothing Then
            fd = New T
        End If
        AssignValuesToFormData(context, fd)
        FormData.Set(context, fd)
    End Sub
End Class
