' Typed row for the interactions data list, one object for each row array the server returns, with
' text, Guid, Boolean and nullable Date properties. The Friend constructor maps a string array by
' position: Guid, date and Boolean columns are converted through DataListUtility, and text columns
' are copied unchanged. The class is Serializable and also has a public parameterless constructor,
' so rows can be created empty and filled through the setters.
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace DataLists.Constituent
    <Serializable()> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionsListRow
        Private _ID As Guid
        Private _DATE As Nullable(Of Date)
        Private _STATUS As String
        Private _OWNER As String
        ''' <summary>
        ''' Guid form of the owner, read from column 4; OWNER holds the text from column 3.
        ''' </summary>
        Private _OWNERID As Guid
        Private _OBJECTIVE As String
        Private _TYPE As String
        Private _HASDOCUMENTATION As Boolean
        Private _ISMOVE As Boolean
        Private _EVENT As String
        Private _HASRESPONSES As Boolean
        Private _CATEGORY As String
        Private _SUBCATEGORY As String
        ''' <summary>
        ''' Read from the last column the constructor uses, index 13.
        ''' </summary>
        Private _VIEWFORMID As Guid

#Region "Properties"
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property
        ''' <summary>
        ''' Bracketed because Date is a Visual Basic keyword. After Me. the brackets are not needed,
        ''' as the constructor shows.
        ''' </summary>
        Public Property [DATE]() As Nullable(Of Date)
            Get
                Return _DATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _DATE = value
            End Set
        End Property
        Public Property STATUS() As String
            Get
                Return _STATUS
            End Get
            Set(ByVal value As String)
                _STATUS = value
            End Set
        End Property
        Public Property OWNER() As String
            Get
                Return _OWNER
            End Get
            Set(ByVal value As String)
                _OWNER = value
            End Set
        End Property
        Public Property OWNERID() As Guid
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As Guid)
                _OWNERID = value
            End Set
        End Property
        Public Property OBJECTIVE() As String
            Get
                Return _OBJECTIVE
            End Get
            Set(ByVal value As String)
                _OBJECTIVE = value
            End Set
        End Property
        Public Property TYPE() As String
            Get
                Return _TYPE
            End Get
            Set(ByVal value As String)
                _TYPE = value
            End Set
        End Property
        Public Property HASDOCUMENTATION() As Boolean
            Get
                Return _HASDOCUMENTATION
            End Get
            Set(ByVal value As Boolean)
                _HASDOCUMENTATION = value
            End Set
        End Property
        Public Property ISMOVE() As Boolean
            Get
                Return _ISMOVE
            End Get
            Set(ByVal value As Boolean)
                _ISMOVE = value
            End Set
        End Property
        ''' <summary>
        ''' Bracketed because Event is a reserved word.
        ''' </summary>
        Public Property [EVENT]() As String
            Get
                Return _EVENT
            End Get
            Set(ByVal value As String)
                _EVENT = value
            End Set
        End Property
        Public Property HASRESPONSES() As Boolean
            Get
                Return _HASRESPONSES
            End Get
            Set(ByVal value As Boolean)
                _HASRESPONSES = value
            End Set
        End Property
        Public Property CATEGORY() As String
            Get
                Return _CATEGORY
            End Get
            Set(ByVal value As String)
                _CATEGORY = value
            End Set
        End Property
        Public Property SUBCATEGORY() As String
            Get
                Return _SUBCATEGORY
            End Get
            Set(ByVal value As String)
                _SUBCATEGORY = value
            End Set
        End Property
        Public Property VIEWFORMID() As Guid
            Get
                Return _VIEWFORMID
            End Get
            Set(ByVal value As Guid)
                _VIEWFORMID = value
            End Set
        End Property
#End Region

#Region "Constructor"
        ''' <summary>
        ''' Leaves every field at its default: Guid.Empty for the Guids, Nothing for the strings and
        ''' the nullable date, and False for the flags.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Column positions are fixed, from ID at index 0 to VIEWFORMID at index 13. If the
        ''' server's output columns are reordered, every property after the change reads the wrong
        ''' value.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Called first, before any column is read by index, with ConstituentInteractionsList's
            ' spec Guid.
            DataListServices.ValidateDataListOutputColumnCount(13, dataListRowValues, ConstituentInteractionsList.SpecId)

            ' The property is a plain Guid, not a Nullable, so an absent ID cannot be kept as
            ' Nothing.
            Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' DATE is Nullable(Of Date), so the converted value may leave it with no value.
            Me.DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
            ' Text columns are copied as-is, including Nothing or empty strings.
            Me.STATUS = dataListRowValues(2)
            Me.OWNER = dataListRowValues(3)
            Me.OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
            Me.OBJECTIVE = dataListRowValues(5)
            Me.TYPE = dataListRowValues(6)
            ' Flag columns arrive as strings and are turned into Booleans by
            ' DataListStringValueToBool.
            Me.HASDOCUMENTATION = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
            Me.ISMOVE = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            Me.EVENT = dataListRowValues(9)
            Me.HASRESPONSES = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
            Me.CATEGORY = dataListRowValues(11)
            Me.SUBCATEGORY = dataListRowValues(12)
            Me.VIEWFORMID = DataListUtility.DataListStringValueToGuid(dataListRowValues(13))
        End Sub
#End Region

    End Class
End Namespace
