' Holds one row of the KPI parameters data list as typed properties. The parameterless constructor
' leaves every property at its default. The Friend constructor fills every property from a raw
' string array by fixed position, and sends the non-text columns through DataListUtility
' converters. The column count is checked against KPIParametersList.SpecId before any index is
' read.
#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"

Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.KPI

#Region "KPIParametersListRow"

    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIParametersListRow

#Region "Public Properties"

        Public Property FIELDID As String
        Public Property CAPTION As String
        Public Property DATATYPE As String
        Public Property DESCRIPTOR As String
        Public Property DESCRIPTORTYPE As Byte
        Public Property DESCRIPTORID As Guid
        Public Property HIDDEN As Boolean
        Public Property REQUIRED As Boolean
        ''' <summary>
        ''' The brackets escape the ReadOnly keyword so it can serve as a property name.
        ''' </summary>
        Public Property [READONLY] As Boolean
        Public Property INSTALLEDPRODUCTSLIST As String
        Public Property INSTALLED As Boolean

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Text columns are copied without any check, so their position alone decides which
        ''' property each value fills.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)

            ' Validate the column count and throw if it does not match expectations
            DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, KPIParametersList.SpecId)

            Me.FIELDID = dataListRowValues(0)
            Me.CAPTION = dataListRowValues(1)
            Me.DATATYPE = dataListRowValues(2)
            Me.DESCRIPTOR = dataListRowValues(3)
            ' Column 4 is converted to a Byte rather than copied, as are the Guid and Boolean
            ' columns that follow.
            Me.DESCRIPTORTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
            Me.DESCRIPTORID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
            Me.HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
            Me.REQUIRED = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
            Me.[READONLY] = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            ' Stays the raw string, unlike INSTALLED at index 10, which is converted to Boolean.
            Me.INSTALLEDPRODUCTSLIST = dataListRowValues(9)
            Me.INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(10))

        End Sub

#End Region

    End Class

#End Region

End Namespace
