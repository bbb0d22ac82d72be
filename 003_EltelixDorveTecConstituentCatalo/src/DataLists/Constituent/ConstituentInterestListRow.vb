' Typed row for the interest data list, holding an ID plus type and comment text. The Friend
' constructor fills it from a positional string array: index 0 is converted to a Guid, and indexes
' 1 and 2 are copied as text.
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace DataLists.Constituent
    <Serializable()> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInterestListRow
        Private _ID As Guid
        Private _Type As String
        Private _Comments As String

#Region "Properties"
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property
        Public Property Type() As String
            Get
                Return _Type
            End Get
            Set(ByVal value As String)
                _Type = value
            End Set
        End Property
        Public Property Comments() As String
            Get
                Return _Comments
            End Get
            Set(ByVal value As String)
                _Comments = value
            End Set
        End Property
#End Region

#Region "Constructor"
        ''' <summary>
        ''' Leaves ID as Guid.Empty and both strings as Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Runs before any index is read, using ConstituentInterestList's spec Guid.
            DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, ConstituentInterestList.SpecId)

            Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me.Type = dataListRowValues(1)
            ' Comments comes from index 2, the third element of the array.
            Me.Comments = dataListRowValues(2)
        End Sub
#End Region

    End Class
End Namespace
