' Carries the data of the batch workflow steps edit form, which is a single BATCHWORKFLOWTASK
' collection of rows, each with ID, BATCHWORKFLOWSTATEID, NAME and NEXTBATCHWORKFLOWSTATEID.
' SetValues, which the constructors and the SetValuesFromDataFormItem override call, turns the
' collection inside a DataFormItem into an array of nested BATCHWORKFLOWTASK_DATAITEM objects,
' each filled by its own SetValues. ToDataFormItem reverses this through BuildDataFormItemForSave,
' which builds one DataFormItem per row in array order. Each nested row writes back all four
' fields it reads.
Option Strict Off

#Region " Usings "
Imports System
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.BatchWorkflowTask

	' Generated via BBDataFormTool
	' NOTE:  Do not modify this file!
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchWorkflowStepsEditDataFormData
		Inherits EditFormData

#Region " Private Members "
#End Region

#Region " Public Constants "
#End Region

#Region " Public Fields "
		''' <summary>
		''' Replaced as a whole on load; it is Nothing until a load supplies the collection, and an
		''' empty collection loads as an empty array.
		''' </summary>
		Public BATCHWORKFLOWTASK As BatchWorkflowStepsEditDataFormData.BATCHWORKFLOWTASK_DATAITEM()
#End Region

#Region " Constructors "
		Public Sub New()
			' CType binds the call to the String-typed base constructor with a Nothing record id.
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' request must not be Nothing, since its RecordID is read first; a Nothing reply, or one
		''' without a DataFormItem, leaves BATCHWORKFLOWTASK Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Nothing Is reply) OrElse (Nothing Is reply.DataFormItem) Then Return
			SetValues(reply.DataFormItem)
		End Sub

		''' <summary>
		''' A Nothing dfi leaves the collection unset, because SetValues itself does not check for
		''' Nothing.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If Not (Nothing Is dfi) Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' The text goes to the String overload of SetValuesFromDataFormItem, which is not defined
		''' in this class.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
#End Region

#Region " Public Properties "
#End Region

#Region " Public Methods "
#Region " DataForm Info Properties "
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Reports the Guid held by BatchWorkflowStepsEditDataForm, so form and data agree
				' on the id.
				Return BatchWorkflowStepsEditDataForm.SpecId
			End Get
		End Property

#End Region

		''' <summary>
		''' Returns a DataFormItem constructed from this data form data
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
#End Region

#Region " Friend Methods "
		''' <summary>
		''' With one field, this either replaces BATCHWORKFLOWTASK or leaves it alone: a missing
		''' field, a Nothing entry, a Nothing or DBNull value, or a Nothing Items list all keep the
		''' old array.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim value As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing

#Region " BATCHWORKFLOWTASK "
			value = Nothing
			dfv = Nothing
			If dfi.TryGetValue("BATCHWORKFLOWTASK", dfv) Then
				If Not (Nothing Is dfv) Then
					value = dfv.Value
					If Not (value Is Nothing) AndAlso Not (value Is DBNull.Value) Then
						' Late-bound member access on an Object, which Option Strict Off permits.
						value = value.Items
						If Not (value Is Nothing) Then
							Dim itemList As List(Of BatchWorkflowStepsEditDataFormData.BATCHWORKFLOWTASK_DATAITEM) = New List(Of BatchWorkflowStepsEditDataFormData.BATCHWORKFLOWTASK_DATAITEM)
							' Each element must be a DataFormItem or the cast throws; rows keep
							' their source order, so two source rows give a two-element array.
							For Each rawItem As DataFormItem In CType(value, System.Collections.IEnumerable)
								Dim item As BatchWorkflowStepsEditDataFormData.BATCHWORKFLOWTASK_DATAITEM = New BatchWorkflowStepsEditDataFormData.BATCHWORKFLOWTASK_DATAITEM
								item.SetValues(rawItem)
								itemList.Add(item)
							Next
							value = itemList.ToArray
							Me.BATCHWORKFLOWTASK = CType(value, BATCHWORKFLOWTASK_DATAITEM())
						End If
					End If
				End If
			End If
#End Region
		End Sub

		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem
			Dim value As Object = Nothing

#Region " BATCHWORKFLOWTASK "
			value = Me.BATCHWORKFLOWTASK
			' A Nothing array passes Nothing on; otherwise every row must be non-Nothing and
			' builds its own DataFormItem, so a two-row array becomes a two-element DataFormItem
			' array.
			If Not (value Is Nothing) AndAlso Not (value Is DBNull.Value) Then
				Dim items As List(Of DataFormItem) = New List(Of DataFormItem)
				For Each item As BATCHWORKFLOWTASK_DATAITEM In CType(value, System.Collections.IEnumerable)
					Dim dfiItem As DataFormItem = item.BuildDataFormItemForSave
					items.Add(dfiItem)
				Next
				value = items.ToArray
			End If
			dfi.SetValueIfNotNull("BATCHWORKFLOWTASK", value)
#End Region

			Return dfi
		End Function
#End Region

#Region " Explicit EditFormData Interface "
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

#End Region

#Region " Nested Types "
		''' <summary>
		''' One row of the BATCHWORKFLOWTASK collection, read and written by the Friend methods that
		''' the outer class calls for each element.
		''' </summary>
		Public NotInheritable Class [BATCHWORKFLOWTASK_DATAITEM]

#Region " Private Members "

			Private _ID As Nullable(Of Guid)
			Private _BATCHWORKFLOWSTATEID As Nullable(Of Guid)
			Private _NAME As String
			Private _NEXTBATCHWORKFLOWSTATEID As Nullable(Of Guid)
#End Region

#Region " Public Constants "
#End Region

#Region " Public Fields "

#End Region

#Region " Constructors "
#End Region

#Region " Public Properties "
#Region " ID "
			Public Property [ID]() As Nullable(Of Guid)
				Get
					Return Me._ID
				End Get
				Set(ByVal value As Nullable(Of Guid))
					Me._ID = value
				End Set
			End Property
#End Region

#Region " BATCHWORKFLOWSTATEID "
			Public Property [BATCHWORKFLOWSTATEID]() As Nullable(Of Guid)
				Get
					Return Me._BATCHWORKFLOWSTATEID
				End Get
				Set(ByVal value As Nullable(Of Guid))
					Me._BATCHWORKFLOWSTATEID = value
				End Set
			End Property
#End Region

#Region " NAME "
			Public Property [NAME]() As String
				Get
					Return Me._NAME
				End Get
				Set(ByVal value As String)
					Me._NAME = value
				End Set
			End Property
#End Region

#Region " NEXTBATCHWORKFLOWSTATEID "
			Public Property [NEXTBATCHWORKFLOWSTATEID]() As Nullable(Of Guid)
				Get
					Return Me._NEXTBATCHWORKFLOWSTATEID
				End Get
				Set(ByVal value As Nullable(Of Guid))
					Me._NEXTBATCHWORKFLOWSTATEID = value
				End Set
			End Property
#End Region

#End Region

#Region " Public Methods "
#End Region

#Region " Friend Methods "
			''' <summary>
			''' The temporaries are plain Guids, so a successful read gives the Nullable property a
			''' value; fields the item lacks keep their previous value.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim value As Object = Nothing
				Dim dfv As DataFormFieldValue = Nothing
#Region " ID "
				Dim tmpID As Guid = Nothing

				tmpID = Nothing
				If dfi.TryGetValueForPropertyAssignment("ID", tmpID) Then
					Me.ID = tmpID
				End If
#End Region

#Region " BATCHWORKFLOWSTATEID "
				Dim tmpBATCHWORKFLOWSTATEID As Guid = Nothing

				tmpBATCHWORKFLOWSTATEID = Nothing
				If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWSTATEID", tmpBATCHWORKFLOWSTATEID) Then
					Me.BATCHWORKFLOWSTATEID = tmpBATCHWORKFLOWSTATEID
				End If
#End Region

#Region " NAME "
				Dim tmpNAME As String = Nothing

				tmpNAME = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", tmpNAME) Then
					Me.NAME = tmpNAME
				End If
#End Region

#Region " NEXTBATCHWORKFLOWSTATEID "
				Dim tmpNEXTBATCHWORKFLOWSTATEID As Guid = Nothing

				tmpNEXTBATCHWORKFLOWSTATEID = Nothing
				If dfi.TryGetValueForPropertyAssignment("NEXTBATCHWORKFLOWSTATEID", tmpNEXTBATCHWORKFLOWSTATEID) Then
					Me.NEXTBATCHWORKFLOWSTATEID = tmpNEXTBATCHWORKFLOWSTATEID
				End If
#End Region
			End Sub

			''' <summary>
			''' Every field read in SetValues is also written here; an unset Nullable(Of Guid) is
			''' boxed to Nothing, so a row with no NEXTBATCHWORKFLOWSTATEID reaches
			''' SetValueIfNotNull as Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = New DataFormItem
				Dim value As Object = Nothing

#Region " ID "
				value = Me.ID
				dfi.SetValueIfNotNull("ID", value)
#End Region

#Region " BATCHWORKFLOWSTATEID "
				value = Me.BATCHWORKFLOWSTATEID
				dfi.SetValueIfNotNull("BATCHWORKFLOWSTATEID", value)
#End Region

#Region " NAME "
				value = Me.NAME
				dfi.SetValueIfNotNull("NAME", value)
#End Region

#Region " NEXTBATCHWORKFLOWSTATEID "
				value = Me.NEXTBATCHWORKFLOWSTATEID
				dfi.SetValueIfNotNull("NEXTBATCHWORKFLOWSTATEID", value)
#End Region

				Return dfi
			End Function
#End Region

		End Class

#End Region

	End Class

End Namespace
