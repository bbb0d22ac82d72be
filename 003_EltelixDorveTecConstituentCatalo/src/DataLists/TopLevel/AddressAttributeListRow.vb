' Holds one row of an attribute data list as typed properties. The Friend constructor takes the
' raw string values of one result row and has DataListServices check the column count against
' AddressAttributeList.SpecId. It then converts positions 0 through 8, in order, into two Guids,
' five strings and two nullable dates. Every property is a plain read/write wrapper over its
' backing field, so a row made with the public parameterless constructor starts from default
' values and the caller fills it in.
#Region "Option Statements"

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region "Imports"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.TopLevel

#Region "DataList Output Row Class: AddressAttributeListRow"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
	Public NotInheritable Class AddressAttributeListRow

		''' <summary>
		''' Lets callers build a row without raw values; every property starts at its type default
		''' until it is assigned.
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>
		''' Each array position maps to one fixed column, so the order of assignments must match the
		''' column order of the list's output. The count check runs first, so DataListServices sees
		''' a malformed array before any index is read.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			Call DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, AddressAttributeList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_ATTRIBUTECATEGORYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_CATEGORY = dataListRowValues(2)
			_VALUE = dataListRowValues(3)
			_ATTRIBUTEKEY = dataListRowValues(4)
			_COMMENT = dataListRowValues(5)
			' STARTDATE and ENDDATE go through the date converter into Nullable(Of Date), so a
			' column with no date can be held as no value instead of a fixed date.
			_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
			_ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
			_ATTRIBUTEGROUP = dataListRowValues(8)
		End Sub
		Private _ID As Guid
		Public Property ID As Guid
			Get
				Return _ID
			End Get
			Set(ByVal value As Guid)
				_ID = value
			End Set
		End Property

		Private _ATTRIBUTECATEGORYID As Guid
		Public Property ATTRIBUTECATEGORYID As Guid
			Get
				Return _ATTRIBUTECATEGORYID
			End Get
			Set(ByVal value As Guid)
				_ATTRIBUTECATEGORYID = value
			End Set
		End Property

		Private _CATEGORY As String
		Public Property CATEGORY As String
			Get
				Return _CATEGORY
			End Get
			Set(ByVal value As String)
				_CATEGORY = value
			End Set
		End Property

		Private _VALUE As String
		Public Property VALUE As String
			Get
				Return _VALUE
			End Get
			Set(ByVal value As String)
				_VALUE = value
			End Set
		End Property

		Private _ATTRIBUTEKEY As String
		Public Property ATTRIBUTEKEY As String
			Get
				Return _ATTRIBUTEKEY
			End Get
			Set(ByVal value As String)
				_ATTRIBUTEKEY = value
			End Set
		End Property

		Private _COMMENT As String
		Public Property COMMENT As String
			Get
				Return _COMMENT
			End Get
			Set(ByVal value As String)
				_COMMENT = value
			End Set
		End Property

		Private _STARTDATE As Nullable(Of Date)
		Public Property STARTDATE As Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				_STARTDATE = value
			End Set
		End Property

		Private _ENDDATE As Nullable(Of Date)
		Public Property ENDDATE As Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				_ENDDATE = value
			End Set
		End Property

		Private _ATTRIBUTEGROUP As String
		Public Property ATTRIBUTEGROUP As String
			Get
				Return _ATTRIBUTEGROUP
			End Get
			Set(ByVal value As String)
				_ATTRIBUTEGROUP = value
			End Set
		End Property
	End Class

#End Region

End Namespace
