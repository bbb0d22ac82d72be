' Typed row for educational history attribute values, built from one string array per result row.
' The Friend constructor checks the column count against
' EducationalHistoryAttributeValuesList.SpecId. It then converts positions 0 and 1 to Guids and
' positions 6 and 7 to nullable Dates through DataListUtility, and keeps positions 2 to 5 and 8 as
' strings. The public constructor gives an empty row for callers that fill one by hand.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.SerializableAttribute()>  _
    Public NotInheritable Class EducationalHistoryAttributeValuesListRow
        
        Private _ID As System.Guid
        
        ''' <summary>
        ''' This is the second Guid column, read from position 1 ahead of the category text at
        ''' position 2.
        ''' </summary>
        Private _ATTRIBUTECATEGORYID As System.Guid
        
        Private _CATEGORY As String
        
        Private _VALUE As String
        
        Private _ATTRIBUTEKEY As String
        
        Private _COMMENT As String
        
        ''' <summary>
        ''' STARTDATE and ENDDATE are Nullable(Of Date), so a value may have either end of its range
        ''' unset. Nothing here checks that STARTDATE comes before ENDDATE.
        ''' </summary>
        Private _STARTDATE As System.Nullable(Of Date)
        
        Private _ENDDATE As System.Nullable(Of Date)
        
        Private _ATTRIBUTEGROUP As String
        
        Public Property ID As System.Guid
            Get
                Return Me._ID
            End Get
            Set
                Me._ID = value
            End Set
        End Property
        
        Public Property ATTRIBUTECATEGORYID As System.Guid
            Get
                Return Me._ATTRIBUTECATEGORYID
            End Get
            Set
                Me._ATTRIBUTECATEGORYID = value
            End Set
        End Property
        
        Public Property CATEGORY As String
            Get
                Return Me._CATEGORY
            End Get
            Set
                Me._CATEGORY = value
            End Set
        End Property
        
        Public Property VALUE As String
            Get
                Return Me._VALUE
            End Get
            Set
                Me._VALUE = value
            End Set
        End Property
        
        Public Property ATTRIBUTEKEY As String
            Get
                Return Me._ATTRIBUTEKEY
            End Get
            Set
                Me._ATTRIBUTEKEY = value
            End Set
        End Property
        
        Public Property COMMENT As String
            Get
                Return Me._COMMENT
            End Get
            Set
                Me._COMMENT = value
            End Set
        End Property
        
        Public Property STARTDATE As System.Nullable(Of Date)
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property
        
        Public Property ENDDATE As System.Nullable(Of Date)
            Get
                Return Me._ENDDATE
            End Get
            Set
                Me._ENDDATE = value
            End Set
        End Property
        
        Public Property ATTRIBUTEGROUP As String
            Get
                Return Me._ATTRIBUTEGROUP
            End Get
            Set
                Me._ATTRIBUTEGROUP = value
            End Set
        End Property
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The number passed here is 8, equal to the highest index read below. Reading index 8
            ' needs an array of at least nine entries, or the last assignment throws
            ' IndexOutOfRangeException.
            DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, EducationalHistoryAttributeValuesList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._ATTRIBUTECATEGORYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
            Me._CATEGORY = dataListRowValues(2)
            Me._VALUE = dataListRowValues(3)
            Me._ATTRIBUTEKEY = dataListRowValues(4)
            Me._COMMENT = dataListRowValues(5)
            ' Positions 6 and 7 are the only date conversions in this row.
            Me._STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
            Me._ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
            ' ATTRIBUTEGROUP comes last, at index 8, after the two dates, so any column added
            ' before it would move its index.
            Me._ATTRIBUTEGROUP = dataListRowValues(8)
        End Sub
    End Class
End Namespace
