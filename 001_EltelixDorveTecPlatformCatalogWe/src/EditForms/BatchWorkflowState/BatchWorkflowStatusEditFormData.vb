' Holds the values of one batch workflow status edit form and converts them to and from the
' DataFormItem exchanged with the web API. Loading goes through SetValues, which the constructors
' and the SetValuesFromDataFormItem override call. SetValues copies each named field the item
' supplies and turns the PERMISSIONS collection into an array of nested PERMISSIONS_DATAITEM
' objects. Saving runs the other way: ToDataFormItem calls BuildDataFormItemForSave, which writes
' the scalar fields and asks each nested item to build its own DataFormItem. The properties only
' store values, so nothing is checked when they are set.
Option Strict Off

#Region " Usings "
Imports System
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.BatchWorkflowState

	' Generated via BBDataFormTool
	' NOTE:  Do not modify this file!
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchWorkflowStatusEditFormData
		Inherits EditFormData

#Region " Private Members "

		''' <summary>
		''' These fields stay Nothing until SetValues finds a value for them or a caller assigns
		''' one, which lets an unloaded field be told apart from False or 0.
		''' </summary>
		Private _NAME As String
		Private _ISINITIALSTATE As Nullable(Of Boolean)
		Private _ALLOWEDIT As Nullable(Of Boolean)
		Private _ALLOWCOMMIT As Nullable(Of Boolean)
		Private _ENFORCETOTALMATCHING As Nullable(Of Boolean)
		''' <summary>
		''' Byte limits OVERDUEIN to the range 0 through 255.
		''' </summary>
		Private _OVERDUEIN As Nullable(Of Byte)
#End Region

#Region " Public Constants "
#End Region

#Region " Public Fields "
		''' <summary>
		''' SetValues replaces this array as a whole rather than merging rows into it, and it stays
		''' Nothing until a load supplies the collection.
		''' </summary>
		Public PERMISSIONS As BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM()
#End Region

#Region " Constructors "
		Public Sub New()
			' The CType makes the call bind to a String-typed base constructor, passing Nothing as
			' the record id.
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' request must not be Nothing, because its RecordID is read before any check; a Nothing
		''' reply, or a reply without a DataFormItem, gives an object that carries only the record
		''' id with every field unset.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Nothing Is reply) OrElse (Nothing Is reply.DataFormItem) Then Return
			SetValues(reply.DataFormItem)
		End Sub

		''' <summary>
		''' A Nothing dfi is accepted and leaves every field unset; only a real item reaches
		''' SetValues, which has no null check of its own.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If Not (Nothing Is dfi) Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' The XML text goes to the String overload of SetValuesFromDataFormItem, which is not
		''' defined in this class, and not to the DataFormItem override further down.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
#End Region

#Region " Public Properties "
#Region " NAME "
		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property
#End Region

#Region " ISINITIALSTATE "
		Public Property ISINITIALSTATE() As Nullable(Of Boolean)
			Get
				Return Me._ISINITIALSTATE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._ISINITIALSTATE = value
			End Set
		End Property
#End Region

#Region " ALLOWEDIT "
		Public Property ALLOWEDIT() As Nullable(Of Boolean)
			Get
				Return Me._ALLOWEDIT
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._ALLOWEDIT = value
			End Set
		End Property
#End Region

#Region " ALLOWCOMMIT "
		Public Property ALLOWCOMMIT() As Nullable(Of Boolean)
			Get
				Return Me._ALLOWCOMMIT
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._ALLOWCOMMIT = value
			End Set
		End Property
#End Region

#Region " ENFORCETOTALMATCHING "
		Public Property ENFORCETOTALMATCHING() As Nullable(Of Boolean)
			Get
				Return Me._ENFORCETOTALMATCHING
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._ENFORCETOTALMATCHING = value
			End Set
		End Property
#End Region

#Region " OVERDUEIN "
		Public Property OVERDUEIN() As Nullable(Of Byte)
			Get
				Return Me._OVERDUEIN
			End Get
			Set(ByVal value As Nullable(Of Byte))
				Me._OVERDUEIN = value
			End Set
		End Property
#End Region

#End Region

#Region " Public Methods "
#Region " DataForm Info Properties "
		''' <summary>
		''' The id comes from BatchWorkflowStatusEditForm.SpecId instead of a value stored here, so
		''' the data object and its form class report the same Guid.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return BatchWorkflowStatusEditForm.SpecId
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
		''' A field is written only when the item yields a value for it, so fields the item lacks
		''' keep what they held before; calling this on an already filled object merges rather than
		''' resets.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim value As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing
#Region " NAME "
			Dim tmpNAME As String = Nothing

			tmpNAME = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tmpNAME) Then
				Me.NAME = tmpNAME
			End If
#End Region

#Region " ISINITIALSTATE "
			' The temporary is a plain Boolean that Nothing sets to False, so a successful read
			' always stores a Nullable that has a value, never an empty one.
			Dim tmpISINITIALSTATE As Boolean = Nothing

			tmpISINITIALSTATE = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISINITIALSTATE", tmpISINITIALSTATE) Then
				Me.ISINITIALSTATE = tmpISINITIALSTATE
			End If
#End Region

#Region " ALLOWEDIT "
			Dim tmpALLOWEDIT As Boolean = Nothing

			tmpALLOWEDIT = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALLOWEDIT", tmpALLOWEDIT) Then
				Me.ALLOWEDIT = tmpALLOWEDIT
			End If
#End Region

#Region " ALLOWCOMMIT "
			Dim tmpALLOWCOMMIT As Boolean = Nothing

			tmpALLOWCOMMIT = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALLOWCOMMIT", tmpALLOWCOMMIT) Then
				Me.ALLOWCOMMIT = tmpALLOWCOMMIT
			End If
#End Region

#Region " ENFORCETOTALMATCHING "
			Dim tmpENFORCETOTALMATCHING As Boolean = Nothing

			tmpENFORCETOTALMATCHING = Nothing
			If dfi.TryGetValueForPropertyAssignment("ENFORCETOTALMATCHING", tmpENFORCETOTALMATCHING) Then
				Me.ENFORCETOTALMATCHING = tmpENFORCETOTALMATCHING
			End If
#End Region

#Region " OVERDUEIN "
			' As with the Boolean fields, a successful read gives OVERDUEIN a value even when that
			' value is 0.
			Dim tmpOVERDUEIN As Byte = Nothing

			tmpOVERDUEIN = Nothing
			If dfi.TryGetValueForPropertyAssignment("OVERDUEIN", tmpOVERDUEIN) Then
				Me.OVERDUEIN = tmpOVERDUEIN
			End If
#End Region

#Region " PERMISSIONS "
			value = Nothing
			dfv = Nothing
			' PERMISSIONS is a collection, so it is read through TryGetValue; a missing field, a
			' Nothing entry, a Nothing or DBNull value, or a Nothing Items list each leave the
			' current array untouched.
			If dfi.TryGetValue("PERMISSIONS", dfv) Then
				If Not (Nothing Is dfv) Then
					value = dfv.Value
					If Not (value Is Nothing) AndAlso Not (value Is DBNull.Value) Then
						' Items is resolved at run time by late binding, which Option Strict Off
						' allows, because value is typed only as Object here.
						value = value.Items
						If Not (value Is Nothing) Then
							Dim itemList As List(Of BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM) = New List(Of BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM)
							' Every element must be a DataFormItem or the For Each cast throws;
							' each becomes a new PERMISSIONS_DATAITEM filled by its own SetValues,
							' and order is kept, so three source rows give a three-element array
							' in the same order.
							For Each rawItem As DataFormItem In CType(value, System.Collections.IEnumerable)
								Dim item As BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM = New BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM
								item.SetValues(rawItem)
								itemList.Add(item)
							Next
							value = itemList.ToArray
							' An empty Items list gives an empty array here, not Nothing.
							Me.PERMISSIONS = CType(value, PERMISSIONS_DATAITEM())
						End If
					End If
				End If
			End If
#End Region
		End Sub

		''' <summary>
		''' A new DataFormItem is built on every call. Each scalar is boxed into value first, and
		''' boxing a Nullable with no value gives Nothing, so an unset ALLOWEDIT reaches
		''' SetValueIfNotNull as Nothing while ALLOWEDIT = False arrives as a boxed False.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem
			Dim value As Object = Nothing

#Region " NAME "
			value = Me.NAME
			dfi.SetValueIfNotNull("NAME", value)
#End Region

#Region " ISINITIALSTATE "
			value = Me.ISINITIALSTATE
			dfi.SetValueIfNotNull("ISINITIALSTATE", value)
#End Region

#Region " ALLOWEDIT "
			value = Me.ALLOWEDIT
			dfi.SetValueIfNotNull("ALLOWEDIT", value)
#End Region

#Region " ALLOWCOMMIT "
			value = Me.ALLOWCOMMIT
			dfi.SetValueIfNotNull("ALLOWCOMMIT", value)
#End Region

#Region " ENFORCETOTALMATCHING "
			value = Me.ENFORCETOTALMATCHING
			dfi.SetValueIfNotNull("ENFORCETOTALMATCHING", value)
#End Region

#Region " OVERDUEIN "
			value = Me.OVERDUEIN
			dfi.SetValueIfNotNull("OVERDUEIN", value)
#End Region

#Region " PERMISSIONS "
			value = Me.PERMISSIONS
			' When PERMISSIONS is set, each row is turned into its own DataFormItem in array
			' order, and every element must be non-Nothing because BuildDataFormItemForSave is
			' called on it; when PERMISSIONS is Nothing, value stays Nothing for the call below.
			If Not (value Is Nothing) AndAlso Not (value Is DBNull.Value) Then
				Dim items As List(Of DataFormItem) = New List(Of DataFormItem)
				For Each item As PERMISSIONS_DATAITEM In CType(value, System.Collections.IEnumerable)
					Dim dfiItem As DataFormItem = item.BuildDataFormItemForSave
					items.Add(dfiItem)
				Next
				value = items.ToArray
			End If
			dfi.SetValueIfNotNull("PERMISSIONS", value)
#End Region

			Return dfi
		End Function
#End Region

#Region " Explicit EditFormData Interface "
		''' <summary>
		''' Loading through the EditFormData entry point behaves like the DataFormItem constructor,
		''' except that a Nothing argument is not screened out first.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

#End Region

#Region " Nested Types "
		''' <summary>
		''' One row of the PERMISSIONS collection; the outer class calls this row's Friend methods
		''' once for each element it loads or saves.
		''' </summary>
		Public NotInheritable Class [PERMISSIONS_DATAITEM]

#Region " Private Members "

			Private _ID As Nullable(Of Guid)
			Private _SYSTEMROLEID As Nullable(Of Guid)
			Private _NAME As String
			''' <summary>
			''' GRANTORDENY is not Nullable, so before any load it holds 0, which is Denied.
			''' </summary>
			Private _GRANTORDENY As BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES

			''' <summary>
			''' Every member has an explicit value, so the declaration order does not change the
			''' numbers.
			''' </summary>
			Public Enum [GRANTORDENYVALUES]
				Value2 = 2
				Granted = 1
				Denied = 0
			End Enum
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

#Region " SYSTEMROLEID "
			Public Property [SYSTEMROLEID]() As Nullable(Of Guid)
				Get
					Return Me._SYSTEMROLEID
				End Get
				Set(ByVal value As Nullable(Of Guid))
					Me._SYSTEMROLEID = value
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

#Region " GRANTORDENY "
			Public Property [GRANTORDENY]() As BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES
				Get
					Return Me._GRANTORDENY
				End Get
				Set(ByVal value As BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
					Me._GRANTORDENY = value
				End Set
			End Property
#End Region

#End Region

#Region " Public Methods "
#End Region

#Region " Friend Methods "
			''' <summary>
			''' Same rule as the outer SetValues: only fields the item supplies are assigned, and
			''' the rest keep their current values.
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

#Region " SYSTEMROLEID "
				Dim tmpSYSTEMROLEID As Guid = Nothing

				tmpSYSTEMROLEID = Nothing
				If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", tmpSYSTEMROLEID) Then
					Me.SYSTEMROLEID = tmpSYSTEMROLEID
				End If
#End Region

#Region " NAME "
				Dim tmpNAME As String = Nothing

				tmpNAME = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", tmpNAME) Then
					Me.NAME = tmpNAME
				End If
#End Region

#Region " GRANTORDENY "
				value = Nothing
				dfv = Nothing
				' A missing, Nothing or DBNull GRANTORDENY leaves the property as it was, which on
				' a new row is Denied.
				If dfi.TryGetValue("GRANTORDENY", dfv) Then
					If Not (Nothing Is dfv) Then
						value = dfv.Value
						If Not (value Is Nothing) AndAlso Not (value Is DBNull.Value) Then
							' A string is parsed by member name, so "Granted" gives 1; Enum.Parse
							' also accepts a numeric string such as "2", giving Value2, and throws
							' ArgumentException for a name that matches no member. Any other value
							' is converted directly, so a boxed 0 becomes Denied.
							If TypeOf value Is String Then
								Me.GRANTORDENY = CType([Enum].Parse(GetType(BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES), CStr(value)), BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
							Else
								Me.GRANTORDENY = CType(value, BatchWorkflowStatusEditFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
							End If
						End If
					End If
				End If
#End Region
			End Sub

			''' <summary>
			''' ID, SYSTEMROLEID and GRANTORDENY are written but NAME is not, so a NAME read by
			''' SetValues does not travel back on save; GRANTORDENY is a plain enum whose boxed
			''' value is never Nothing, so it is always written, as Denied if it was never set.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = New DataFormItem
				Dim value As Object = Nothing

#Region " ID "
				value = Me.ID
				dfi.SetValueIfNotNull("ID", value)
#End Region

#Region " SYSTEMROLEID "
				value = Me.SYSTEMROLEID
				dfi.SetValueIfNotNull("SYSTEMROLEID", value)
#End Region

#Region " GRANTORDENY "
				value = Me.GRANTORDENY
				dfi.SetValueIfNotNull("GRANTORDENY", value)
#End Region

				Return dfi
			End Function
#End Region

		End Class

#End Region

	End Class

End Namespace
