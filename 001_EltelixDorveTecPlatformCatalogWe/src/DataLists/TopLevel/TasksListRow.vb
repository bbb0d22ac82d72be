Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Collections.Generic

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a row of the <see cref="TasksList">Task</see>.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class TasksListRow

#Region "Fields"

		''' <summary>
		''' Unlike the other rows, column 0 here is ImageKey and ID comes second.
		''' </summary>
		Private _ImageKey As String
		Private _ID As Global.System.Guid
		Private _Name As String
		Private _Description As String
		Private _Functional_Area As String
		Private _Task_Group As String
		''' <summary>
		''' Sequence is the one integer column and is parsed from text.
		''' </summary>
		Private _Sequence As Integer
		Private _IsCustomizable As Boolean

#End Region

#Region "Properties"

		''' <summary>
		''' Gets or sets the Image Key value from the data list row.
		''' </summary>
		Public Property ImageKey() As String
			Get
				Return Me._ImageKey
			End Get
			Set(ByVal value As String)
				Me._ImageKey = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ID value from the data list row.
		''' </summary>
		Public Property ID() As Global.System.Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Global.System.Guid)
				Me._ID = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Name value from the data list row.
		''' </summary>
		Public Property Name() As String
			Get
				Return Me._Name
			End Get
			Set(ByVal value As String)
				Me._Name = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Description value from the data list row.
		''' </summary>
		Public Property Description() As String
			Get
				Return Me._Description
			End Get
			Set(ByVal value As String)
				Me._Description = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Functional Area value from the data list row.
		''' </summary>
		Public Property Functional_Area() As String
			Get
				Return Me._Functional_Area
			End Get
			Set(ByVal value As String)
				Me._Functional_Area = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Task Group value from the data list row.
		''' </summary>
		Public Property Task_Group() As String
			Get
				Return Me._Task_Group
			End Get
			Set(ByVal value As String)
				Me._Task_Group = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Sequence value from the data list row.
		''' </summary>
		Public Property Sequence() As Integer
			Get
				Return Me._Sequence
			End Get
			Set(ByVal value As Integer)
				Me._Sequence = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Is Customizable value from the data list row.
		''' </summary>
		Public Property IsCustomizable() As Boolean
			Get
				Return Me._IsCustomizable
			End Get
			Set(ByVal value As Boolean)
				Me._IsCustomizable = value
			End Set
		End Property

#End Region

#Region "Methods"

#Region "Constructors"

		''' <summary>
		''' Creates a new <see cref="TasksListRow">Task row</see> instance.
		''' </summary>
		Public Sub New()
			' The parameterless constructor leaves ID empty, Sequence at 0, IsCustomizable False
			' and the strings Nothing.
			MyBase.New
		End Sub

		''' <summary>
		''' Creates a new <see cref="TasksListRow">Task row</see> instance from a serialized string array row value.
		''' </summary>
		''' <param name="dataListRowValues">The row data to load into the object.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The column check runs before any index is read.
			Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, TasksList.SpecId)
			' Index 0 is ImageKey, not the ID. Reading it as a Guid would move every following
			' column by one.
			Me._ImageKey = dataListRowValues(0)
			' Column 1 is the ID and is converted from text to a Guid.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			Me._Name = dataListRowValues(2)
			Me._Description = dataListRowValues(3)
			Me._Functional_Area = dataListRowValues(4)
			Me._Task_Group = dataListRowValues(5)
			' Columns 6 and 7 are converted to Integer and Boolean. The text columns 2 to 5 are
			' stored as received.
			Me._Sequence = DataListUtility.DataListStringValueToInt(dataListRowValues(6))
			Me._IsCustomizable = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
		End Sub

#End Region

#End Region

	End Class
End Namespace
