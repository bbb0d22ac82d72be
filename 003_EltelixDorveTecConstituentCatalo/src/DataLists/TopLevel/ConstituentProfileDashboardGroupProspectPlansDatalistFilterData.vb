#Region "Imports statements"

Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace DataLists.TopLevel

    ''' <summary>
    ''' A filter class that can be used when querying or executing the
    ''' ConstituentProfileDashboardGroupProspectPlansDatalist data list.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ConstituentProfileDashboardGroupProspectPlansDatalistFilterData

        ''' <summary>
        ''' Nullable so that an unset constituent is left out of the filter instead of being sent as
        ''' a value.
        ''' </summary>
        Private _CONSTITUENTID As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' Nullable so that leaving visibility unset is different from asking for False.
        ''' </summary>
        Private _ISVISIBLE As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' The default constructor for this class.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' CONSTITUENTID Property
        ''' </summary>
        Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTITUENTID
            End Get
            Set(value As System.Nullable(Of System.Guid))
                _CONSTITUENTID = value
            End Set
        End Property


        ''' <summary>
        ''' ISVISIBLE Property
        ''' </summary>
        Public Property ISVISIBLE() As System.Nullable(Of System.Boolean)
            Get
                Return _ISVISIBLE
            End Get
            Set(value As System.Nullable(Of System.Boolean))
                _ISVISIBLE = value
            End Set
        End Property


        ''' <summary>
        ''' Creates a DataFormItem object that contains the non-null
        ''' properties of this instance. This method is primarily used to
        ''' specify filtering criteria when calling data list services.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem

            Dim parameters As New DataFormItem()
            Dim objectPropertyValue As Object = Nothing


            ' A Nullable with no value boxes to Nothing, so SetValueIfNotNull adds only the
            ' properties that were set. The quoted key is the name sent to the service and does
            ' not change if the property is renamed.
            objectPropertyValue = CONSTITUENTID : parameters.SetValueIfNotNull("CONSTITUENTID", objectPropertyValue)
            objectPropertyValue = ISVISIBLE : parameters.SetValueIfNotNull("ISVISIBLE", objectPropertyValue)

            ' With neither property set this returns Nothing, so an empty filter object gives the
            ' same request as passing no filter.
            If parameters.Values Is Nothing OrElse parameters.Values.Count = 0 Then
                Return Nothing
            End If

            Return parameters

        End Function

    End Class

End Namespace
