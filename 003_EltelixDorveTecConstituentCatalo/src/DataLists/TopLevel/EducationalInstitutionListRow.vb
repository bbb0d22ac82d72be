' Typed row for the educational institution list, built from one string array per result row. The
' Friend constructor checks the column count against EducationalInstitutionList.SpecId. It
' converts position 0 to a Guid and position 6 to a Boolean, and copies positions 1 to 5 as
' strings. The public constructor leaves every field at its default.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.SerializableAttribute()>  _
    Public NotInheritable Class EducationalInstitutionListRow
        
        Private _ID As System.Guid
        
        Private _FICECODE As String
        
        Private _NAME As String
        
        Private _CITY As String
        
        Private _STATE As String
        
        Private _COUNTRY As String
        
        ''' <summary>
        ''' This is the only non-string value besides ID. It is filled from the last position
        ''' through DataListStringValueToBool.
        ''' </summary>
        Private _ISAFFILIATED As Boolean
        
        Public Property ID As System.Guid
            Get
                Return Me._ID
            End Get
            Set
                Me._ID = value
            End Set
        End Property
        
        Public Property FICECODE As String
            Get
                Return Me._FICECODE
            End Get
            Set
                Me._FICECODE = value
            End Set
        End Property
        
        Public Property NAME As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        Public Property CITY As String
            Get
                Return Me._CITY
            End Get
            Set
                Me._CITY = value
            End Set
        End Property
        
        Public Property STATE As String
            Get
                Return Me._STATE
            End Get
            Set
                Me._STATE = value
            End Set
        End Property
        
        Public Property COUNTRY As String
            Get
                Return Me._COUNTRY
            End Get
            Set
                Me._COUNTRY = value
            End Set
        End Property
        
        Public Property ISAFFILIATED As Boolean
            Get
                Return Me._ISAFFILIATED
            End Get
            Set
                Me._ISAFFILIATED = value
            End Set
        End Property
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The number passed here is 6, equal to the highest index read below. Reading index 6
            ' needs an array of at least seven entries.
            DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, EducationalInstitutionList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' Positions 1 through 5 are copied without conversion, in the order FICECODE, NAME,
            ' CITY, STATE, COUNTRY.
            Me._FICECODE = dataListRowValues(1)
            Me._NAME = dataListRowValues(2)
            Me._CITY = dataListRowValues(3)
            Me._STATE = dataListRowValues(4)
            Me._COUNTRY = dataListRowValues(5)
            ' The last position becomes the Boolean ISAFFILIATED; the other columns keep their
            ' text.
            Me._ISAFFILIATED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
        End Sub
    End Class
End Namespace
