' Holds one row of the business-process task references data list as typed properties.
' BusinessProcessTaskReferencesList passes its CreateListRow factory to
' DataListServices.GetListRows, and that factory calls the Friend constructor with the raw string
' values of a row. The constructor converts those values by position into the backing fields. The
' public constructor leaves every field at its default, so the properties can also be filled in by
' hand.
#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.BusinessProcess

	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BusinessProcessTaskReferencesListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="BusinessProcessTaskReferencesListRow"/>.
		''' </summary>
		Public Sub New()

			' Only the base Object constructor runs, so ID and FUNCTIONALAREAID stay Guid.Empty,
			' SEQUENCE stays 0 and the string properties stay Nothing until they are set.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="BusinessProcessTaskReferencesListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() As String)

			' The column check runs before any index is read, and it is given this list's SpecId
			' so that a failure can be tied to the right data list.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, BusinessProcessTaskReferencesList.SpecId)

			' Values are taken strictly by position, with index 0 as the ID and index 7 as the
			' image key, so the server's column order must match the order of these assignments.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
			Me._DESCRIPTION = dataListRowValues(2)
			Me._FUNCTIONALAREANAME = dataListRowValues(3)
			Me._TASKGROUP = dataListRowValues(4)
			' Only columns 0, 5 and 6 are converted to typed values; the others are stored as the
			' raw strings received.
			Me._SEQUENCE = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
			Me._FUNCTIONALAREAID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
			Me._IMAGEKEY = dataListRowValues(7)

		End Sub

		#End Region

		#Region " Public Properties "

		Private _ID As System.Guid
		Public Property ID() As Guid
			Get
				Return _ID
			End Get
			Set(ByVal value As Guid)
				_ID = value
			End Set
		End Property

		Private _NAME As String
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

		Private _DESCRIPTION As String
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property

		Private _FUNCTIONALAREANAME As String
		Public Property FUNCTIONALAREANAME() As String
			Get
				Return _FUNCTIONALAREANAME
			End Get
			Set(ByVal value As String)
				_FUNCTIONALAREANAME = value
			End Set
		End Property

		Private _TASKGROUP As System.String
		Public Property TASKGROUP() As String
			Get
				Return _TASKGROUP
			End Get
			Set(ByVal value As String)
				_TASKGROUP = value
			End Set
		End Property

		Private _SEQUENCE As Integer
		Public Property SEQUENCE() As Integer
			Get
				Return _SEQUENCE
			End Get
			Set(ByVal value As Integer)
				_SEQUENCE = value
			End Set
		End Property

		Private _FUNCTIONALAREAID As System.Guid
		Public Property FUNCTIONALAREAID() As Guid
			Get
				Return _FUNCTIONALAREAID
			End Get
			Set(ByVal value As Guid)
				_FUNCTIONALAREAID = value
			End Set
		End Property

		Private _IMAGEKEY As String
		Public Property IMAGEKEY() As String
			Get
				Return _IMAGEKEY
			End Get
			Set(ByVal value As String)
				_IMAGEKEY = value
			End Set
		End Property

		#End Region

	End Class

End Namespace
