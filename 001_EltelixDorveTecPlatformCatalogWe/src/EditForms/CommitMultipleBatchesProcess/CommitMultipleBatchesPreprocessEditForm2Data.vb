' Holds the values of a data form used before committing several batches, and converts them to and
' from the platform's DataFormItem field bag. Loading goes from a constructor to SetValues, which
' copies each named field into a property only when the lookup succeeds. Saving goes from
' ToDataFormItem to BuildDataFormItemForSave, which writes back a subset of the fields. The
' properties are simple backing-field wrappers, so the object's state is exactly those ten private
' fields.
#Region " Option Statements "
Option Explicit On
Option Strict On
#End Region

#Region " Auto Generated Code "
Namespace EditForms.CommitMultipleBatchesProcess

    ''' <summary>
    ''' Sealed data class bound to one form spec through DataFormInstanceID, and nullable properties
    ''' let a field that was never loaded be told apart from one set to a default value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm2Data
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' The form identity comes from the shared SpecId of
        ''' CommitMultipleBatchesPreprocessEditForm2, so this data class and that loader class must
        ''' keep pointing at the same spec.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return CommitMultipleBatchesPreprocessEditForm2.SpecId
            End Get
        End Property

#Region " Data Item Definitions "

        ''' <summary>
        ''' Loaded values arrive as a Byte and are cast to this enum, so 0 maps to
        ''' All_Committable_Batches and 1 to Selected_Batches; VB's CType does not check the range,
        ''' so a byte such as 5 becomes an undefined enum value without any error.
        ''' </summary>
        Public Enum COMMITEDITVALUES As Integer
            All_Committable_Batches = 0
            Selected_Batches = 1
        End Enum

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Passes an explicitly typed Nothing record ID so that the String overload of the base
        ''' constructor is the one chosen.
        ''' </summary>
        Public Sub New()
            MyBase.new(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' The record ID is read from request before reply is checked, so request must not be
        ''' Nothing; a missing reply or DataFormItem leaves every field at its default instead of
        ''' failing.
        ''' </summary>
        Friend Sub New(ByVal reply As DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, _
            ByVal request As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing Then
                If Not reply.DataFormItem Is Nothing Then
                    Me.SetValues(reply.DataFormItem)
                End If
            End If

        End Sub

        ''' <summary>
        ''' A Nothing item is ignored, which leaves the object with default values.
        ''' </summary>
        Public Sub New(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Resolves to an inherited overload that accepts the XML text, because the override
        ''' further down takes a DataFormItem and Option Strict blocks the String-to-item
        ''' conversion.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

        Private _NAME As String
        Private _RECORDTYPEID As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' Unlike the other fields this one is not nullable, so it starts out as
        ''' All_Committable_Batches (0) and always has a value.
        ''' </summary>
        Private _COMMITEDIT As COMMITEDITVALUES
        Private _SELECTIONID As System.Nullable(Of System.Guid)
        Private _QUERYID As System.Nullable(Of System.Guid)
        Private _QUERYTYPE As String
        Private _CREATEOUTPUTSELECTION As System.Nullable(Of Boolean)
        Private _CREATEEXCEPTIONBATCHES As System.Nullable(Of Boolean)
        Private _PURGEBATCHES As System.Nullable(Of Boolean)
        Private _CREATEBATCHCONTROLREPORTS As System.Nullable(Of Boolean)



#Region " Properties "

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(Value As String)
                _NAME = Value
            End Set
        End Property

        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _RECORDTYPEID
            End Get
            Set(Value As System.Nullable(Of System.Guid))
                _RECORDTYPEID = Value
            End Set
        End Property

        Public Property COMMITEDIT() As COMMITEDITVALUES
            Get
                Return _COMMITEDIT
            End Get
            Set(Value As COMMITEDITVALUES)
                _COMMITEDIT = Value
            End Set
        End Property

        Public Property SELECTIONID() As System.Nullable(Of System.Guid)
            Get
                Return _SELECTIONID
            End Get
            Set(Value As System.Nullable(Of System.Guid))
                _SELECTIONID = Value
            End Set
        End Property

        Public Property QUERYID() As System.Nullable(Of System.Guid)
            Get
                Return _QUERYID
            End Get
            Set(Value As System.Nullable(Of System.Guid))
                _QUERYID = Value
            End Set
        End Property

        Public Property QUERYTYPE() As String
            Get
                Return _QUERYTYPE
            End Get
            Set(Value As String)
                _QUERYTYPE = Value
            End Set
        End Property

        Public Property CREATEOUTPUTSELECTION() As System.Nullable(Of Boolean)
            Get
                Return _CREATEOUTPUTSELECTION
            End Get
            Set(Value As System.Nullable(Of Boolean))
                _CREATEOUTPUTSELECTION = Value
            End Set
        End Property

        Public Property CREATEEXCEPTIONBATCHES() As System.Nullable(Of Boolean)
            Get
                Return _CREATEEXCEPTIONBATCHES
            End Get
            Set(Value As System.Nullable(Of Boolean))
                _CREATEEXCEPTIONBATCHES = Value
            End Set
        End Property

        Public Property PURGEBATCHES() As System.Nullable(Of Boolean)
            Get
                Return _PURGEBATCHES
            End Get
            Set(Value As System.Nullable(Of Boolean))
                _PURGEBATCHES = Value
            End Set
        End Property

        Public Property CREATEBATCHCONTROLREPORTS() As System.Nullable(Of Boolean)
            Get
                Return _CREATEBATCHCONTROLREPORTS
            End Get
            Set(Value As System.Nullable(Of Boolean))
                _CREATEBATCHCONTROLREPORTS = Value
            End Set
        End Property



#End Region

        Public Overrides Function ToDataFormItem() As DorveTec.XmlTypes.DataForms.DataFormItem
            ' Prepare a DataFormItem for saving
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each field is reset and then assigned only when TryGetValueForPropertyAssignment reports
        ''' success, so a field missing from dfi keeps whatever value the property already had; dfi
        ''' itself must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim o As Object = Nothing
            Dim dff As DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim oNAME as String = Nothing
            Dim oRECORDTYPEID as System.Guid = System.Guid.Empty
            ' COMMITEDIT is read as a Byte rather than as the enum, and it is converted to
            ' COMMITEDITVALUES only after the lookup succeeds.
            Dim oCOMMITEDIT as System.Byte = 0
            Dim oSELECTIONID as System.Guid = System.Guid.Empty
            Dim oQUERYID as System.Guid = System.Guid.Empty
            Dim oQUERYTYPE as String = Nothing
            ' Assigning Nothing to a non-nullable Boolean gives False; the property becomes a
            ' nullable True or False only after a successful lookup.
            Dim oCREATEOUTPUTSELECTION as System.Boolean = Nothing
            Dim oCREATEEXCEPTIONBATCHES as System.Boolean = Nothing
            Dim oPURGEBATCHES as System.Boolean = Nothing
            Dim oCREATEBATCHCONTROLREPORTS as System.Boolean = Nothing



            oNAME = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", oNAME) Then
                Me.NAME = oNAME
            End If
            oRECORDTYPEID = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", oRECORDTYPEID) Then
                Me.RECORDTYPEID = oRECORDTYPEID
            End If
            oCOMMITEDIT = 0
            If dfi.TryGetValueForPropertyAssignment("COMMITEDIT", oCOMMITEDIT) Then
                Me.COMMITEDIT = CType(oCOMMITEDIT, COMMITEDITVALUES)
            End If
            oSELECTIONID = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SELECTIONID", oSELECTIONID) Then
                Me.SELECTIONID = oSELECTIONID
            End If
            oQUERYID = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("QUERYID", oQUERYID) Then
                Me.QUERYID = oQUERYID
            End If
            oQUERYTYPE = Nothing
            If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", oQUERYTYPE) Then
                Me.QUERYTYPE = oQUERYTYPE
            End If
            oCREATEOUTPUTSELECTION = Nothing
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTSELECTION", oCREATEOUTPUTSELECTION) Then
                Me.CREATEOUTPUTSELECTION = oCREATEOUTPUTSELECTION
            End If
            oCREATEEXCEPTIONBATCHES = Nothing
            If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCHES", oCREATEEXCEPTIONBATCHES) Then
                Me.CREATEEXCEPTIONBATCHES = oCREATEEXCEPTIONBATCHES
            End If
            oPURGEBATCHES = Nothing
            If dfi.TryGetValueForPropertyAssignment("PURGEBATCHES", oPURGEBATCHES) Then
                Me.PURGEBATCHES = oPURGEBATCHES
            End If
            oCREATEBATCHCONTROLREPORTS = Nothing
            If dfi.TryGetValueForPropertyAssignment("CREATEBATCHCONTROLREPORTS", oCREATEBATCHCONTROLREPORTS) Then
                Me.CREATEBATCHCONTROLREPORTS = oCREATEBATCHCONTROLREPORTS
            End If

        End Sub

        ''' <summary>
        ''' Writes only COMMITEDIT, SELECTIONID and the four Boolean flags. NAME, RECORDTYPEID,
        ''' QUERYID and QUERYTYPE are loaded but not put into the saved item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New DorveTec.XmlTypes.DataForms.DataFormItem()

            Dim v As Object = Nothing
            ' A Nullable with no value boxes to Nothing when it is assigned to an Object, so unset
            ' fields reach SetValueIfNotNull as Nothing, while the non-nullable COMMITEDIT always
            ' arrives as a value.
            v = Me.COMMITEDIT
            dfi.SetValueIfNotNull("COMMITEDIT", v)
            v = Me.SELECTIONID
            dfi.SetValueIfNotNull("SELECTIONID", v)
            v = Me.CREATEOUTPUTSELECTION
            dfi.SetValueIfNotNull("CREATEOUTPUTSELECTION", v)
            v = Me.CREATEEXCEPTIONBATCHES
            dfi.SetValueIfNotNull("CREATEEXCEPTIONBATCHES", v)
            v = Me.PURGEBATCHES
            dfi.SetValueIfNotNull("PURGEBATCHES", v)
            v = Me.CREATEBATCHCONTROLREPORTS
            dfi.SetValueIfNotNull("CREATEBATCHCONTROLREPORTS", v)

            Return dfi
        End Function

        ''' <summary>
        ''' The override sends the typed-item path to the same SetValues used by the constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
#End Region
