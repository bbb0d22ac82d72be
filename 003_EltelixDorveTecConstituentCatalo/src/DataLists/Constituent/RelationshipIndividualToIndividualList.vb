' Turns the rows of a relationship data list into typed objects and turns optional filter settings
' into request parameters. The row constructor first checks the column count against the list's
' SpecId. It then converts each positional string with the shared DataListUtility helpers. The
' filter class is only read when a caller supplies it, and it adds each set value under the
' parameter's upper-case name.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Diagnostics

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Constituent

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipIndividualToIndividualListRow

		Public Property ID() As Guid
		Public Property ReciprocalID() As Guid
		Public Property Relationship() As String
		Public Property Name() As String
		Public Property Start_date() As DateTime?
		Public Property End_date() As DateTime?
		Public Property Is_spouse() As Boolean
		Public Property INHOUSEHOLD() As Boolean
		Public Property RECORDSOURCE() As Byte

		Public Sub New()
    End Sub

    ''' <summary>
    ''' Values are matched purely by position, so slot 0 becomes ID and slot 8 becomes RECORDSOURCE.
    ''' Reordering these lines without the same change on the server's side puts values into the
    ''' wrong fields.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, RelationshipIndividualToIndividualList.SpecId)

      Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me.ReciprocalID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
      Me.Relationship = dataListRowValues(2)
      Me.Name = dataListRowValues(3)
      Me.Start_date = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
      Me.End_date = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
      Me.Is_spouse = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
      Me.INHOUSEHOLD = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
      Me.RECORDSOURCE = DataListUtility.DataListStringValueToByte(dataListRowValues(8))
    End Sub

	End Class

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipIndividualToIndividualListFilterData

		<DebuggerNonUserCode()> Public Sub New()
		End Sub

		Public Property ONLYCURRENT() As Boolean?

		Public Property RECIPROCALTYPECODEID() As Guid?

		''' <summary>
		''' Copying an unset nullable into the Object variable boxes it to Nothing, so only filters
		''' the caller set reach the item. For example, ONLYCURRENT = True alone gives one value,
		''' and with both unset the method returns Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
      Dim theDataFormItem As New DataFormItem

      Dim theFilterValue As Object = Nothing
			theFilterValue = Me.ONLYCURRENT
      theDataFormItem.SetValueIfNotNull("ONLYCURRENT", theFilterValue)

			theFilterValue = Me.RECIPROCALTYPECODEID
      theDataFormItem.SetValueIfNotNull("RECIPROCALTYPECODEID", theFilterValue)

      If theDataFormItem.Values Is Nothing OrElse theDataFormItem.Values.Count = 0 Then
        Return Nothing
      End If

      Return theDataFormItem
    End Function

	End Class

End Namespace
