Imports System
Imports System.Runtime.Serialization

''' <summary>
''' This class describes an Exception that is throw if there is not enough columns in the 
''' DataList output.
''' </summary>
''' <remarks>
''' </remarks>
<Serializable()> _
Public Class DorveTecDataListColumnCountException
    Inherits System.Exception

    Private _minimumExpectedColumnCount As Int32
    Private _actualColumnCount As Int32
    Private _dataListSpecId As System.Guid

    ''' <summary>
    ''' Create a new instance of the DorveTecDataListColumnCountException class.
    ''' </summary>
    ''' <param name="minimumExpectedColumnCount">The minimum number of columns needed</param>
    ''' <param name="actualColumnCount">The actual number of columns returned</param>
    Public Sub New(ByVal minimumExpectedColumnCount As Int32, ByVal actualColumnCount As Int32)
        ' Used when the spec is unknown, in which case the spec ID is Guid.Empty.
        Me.New(minimumExpectedColumnCount, actualColumnCount, System.Guid.Empty)
    End Sub

    ''' <summary>
    ''' Create a new instance of the DorveTecDataListColumnCountException class.
    ''' </summary>
    ''' <param name="minimumExpectedColumnCount">The minimum number of columns needed</param>
    ''' <param name="actualColumnCount">The actual number of columns returned</param>
    ''' <param name="dataListSpecId">The ID of the bad DataList spec.</param>
    Public Sub New(ByVal minimumExpectedColumnCount As Int32, ByVal actualColumnCount As Int32, ByVal dataListSpecId As System.Guid)
        ' For a minimum of 5 and an actual count of 3, the message reads "The datalist output
        ' column count of 3 is less than the expected minimum column count of 5. DataList spec
        ' id=" followed by the spec ID.
        MyBase.New(String.Format("The datalist output column count of {0} is less than the expected minimum column count of {1}. DataList spec id={2}", actualColumnCount, minimumExpectedColumnCount, dataListSpecId))
        Me._minimumExpectedColumnCount = minimumExpectedColumnCount
        Me._actualColumnCount = actualColumnCount
        Me._dataListSpecId = dataListSpecId
    End Sub

    ''' <summary>
    ''' return the minimum number of columns allowed in the datalist
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MinimumExpectedColumnCount() As Int32
        Get
            Return _minimumExpectedColumnCount
        End Get
    End Property

    ''' <summary>
    ''' Returns the actual number of columns returned
    ''' </summary>
    Public ReadOnly Property ActualColumnCount() As Int32
        Get
            Return _actualColumnCount
        End Get
    End Property

    ''' <summary>
    ''' Returns the datalist ID of the datalist
    ''' </summary>
    Public ReadOnly Property DataListSpecId() As Guid
        Get
            Return _dataListSpecId
        End Get
    End Property

    ''' <summary>
    ''' Deserialization constructor. Each key must match the one written in GetObjectData
    ''' exactly.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)

        Me._minimumExpectedColumnCount = info.GetInt32("DorveTecDataListColumnCountException_minimumExpectedColumnCount")
        ' The key reads actualExpectedColumnCount, the same spelling GetObjectData writes.
        ' Renaming it on one side only stops serialized exceptions from being read back.
        Me._actualColumnCount = info.GetInt32("DorveTecDataListColumnCountException_actualExpectedColumnCount")
        Me._dataListSpecId = CType(info.GetValue("DorveTecDataListColumnCountException_dataListSpecId", GetType(System.Guid)), System.Guid)
    End Sub


    ''' <summary>
    ''' Sets the System.Runtime.Serialization.SerializationInfo with information about the exception.
    ''' </summary>
    ''' <param name="info"></param>
    ''' <param name="context"></param>
    Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        If info Is Nothing Then
            Throw New ArgumentNullException("info")
        End If

        ' Base data goes in first so the message, inner exception and stack trace travel with
        ' the three extra values.
        MyBase.GetObjectData(info, context)

        info.AddValue("DorveTecDataListColumnCountException_minimumExpectedColumnCount", Me._minimumExpectedColumnCount, GetType(Int32))
        info.AddValue("DorveTecDataListColumnCountException_actualExpectedColumnCount", Me._actualColumnCount, GetType(Int32))
        info.AddValue("DorveTecDataListColumnCountException_dataListSpecId", Me._dataListSpecId, GetType(Guid))
    End Sub

End Class
