' Typed row for the correspondence process list, filled from one string array returned by the data
' list service. The Friend constructor is reached through CorrespondenceProcessList.CreateListRow.
' It first runs the column-count check against that list's SpecId, then maps each array position
' to a property in a fixed order. Positions 0 and 5 become Guids and position 7 becomes a Boolean
' through DataListUtility, while the rest are kept as raw strings. The public parameterless
' constructor leaves every field at its default for rows built by hand.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.SerializableAttribute()>  _
    Public NotInheritable Class CorrespondenceProcessListRow
        
        Private _ID As System.Guid
        
        Private _Name As String
        
        Private _Description As String
        
        Private _Correspondence_Code As String
        
        Private _SELECTION As String
        
        Private _OWNERID As System.Guid
        
        Private _SITES As String
        
        Private _ISACTIVE As Boolean
        
        Public Property ID As System.Guid
            Get
                Return Me._ID
            End Get
            Set
                Me._ID = value
            End Set
        End Property
        
        Public Property Name As String
            Get
                Return Me._Name
            End Get
            Set
                Me._Name = value
            End Set
        End Property
        
        Public Property Description As String
            Get
                Return Me._Description
            End Get
            Set
                Me._Description = value
            End Set
        End Property
        
        Public Property Correspondence_Code As String
            Get
                Return Me._Correspondence_Code
            End Get
            Set
                Me._Correspondence_Code = value
            End Set
        End Property
        
        Public Property SELECTION As String
            Get
                Return Me._SELECTION
            End Get
            Set
                Me._SELECTION = value
            End Set
        End Property
        
        Public Property OWNERID As System.Guid
            Get
                Return Me._OWNERID
            End Get
            Set
                Me._OWNERID = value
            End Set
        End Property
        
        Public Property SITES As String
            Get
                Return Me._SITES
            End Get
            Set
                Me._SITES = value
            End Set
        End Property
        
        Public Property ISACTIVE As Boolean
            Get
                Return Me._ISACTIVE
            End Get
            Set
                Me._ISACTIVE = value
            End Set
        End Property
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The number passed here is 7, equal to the highest index read below. Reading index 7
            ' needs an array of at least eight entries; a shorter array makes an assignment below
            ' throw IndexOutOfRangeException.
            DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, CorrespondenceProcessList.SpecId)
            ' Each index is tied to the list's output column order. For example, index 4 is
            ' SELECTION and index 5 is OWNERID, so inserting a column into the array shifts every
            ' later property.
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._Name = dataListRowValues(1)
            Me._Description = dataListRowValues(2)
            Me._Correspondence_Code = dataListRowValues(3)
            Me._SELECTION = dataListRowValues(4)
            Me._OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
            Me._SITES = dataListRowValues(6)
            ' The last position becomes the Boolean ISACTIVE, which is the only converted value in
            ' this row that is not a Guid.
            Me._ISACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
        End Sub
    End Class
End Namespace
