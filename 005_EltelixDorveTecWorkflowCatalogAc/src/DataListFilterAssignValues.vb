Imports System.Activities

''' <summary>
''' Activity used to assign filter values.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class DataListFilterAssignValues(Of T As New) : Inherits CodeActivity

#Region "Properties"

    ''' <summary>
    ''' FilterData property.
    ''' </summary>
    Private _FilterData As InOutArgument(Of T)
    <RequiredArgument()> _
    Public Property FilterData() As InOutArgument(Of T)
        Get
            Return _FilterData
        End Get
        Set(ByVal value As InOutArgument(Of T))
            _FilterData = value
        End Set
    End Property

#End Region

#Region "Protected Functions"

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New()
        MyBase.New()
    End Sub

    Protected MustOverride Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As T)

#End Region

#Region "Override Functions"

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub Execute(ByVal context As CodeActivityContext)
        ' A Nothing filter is replaced by a fresh T from its parameterless constructor, which
        ' the New constraint guarantees.
        Dim data As T = FilterData.Get(context)
        If data Is Nothing Then
            data = New T()
        End If
        ' Values are assigned in place on the same object that is written back below.
        AssignValuesToFilterData(context, data)
        ' The write-back is what makes a newly created T reach the bound variable; for an
        ' existing object it stores the same reference.
        FilterData.Set(context, data)
    End Sub

#End Region

End Class
