#Region " Option Statements "
Option Explicit On
Option Strict On
#End Region

#Region " Auto Generated Code "
Namespace EditForms.Country

    ''' <summary>
    ''' Country edit data. Unlike the other forms here, every field that is loaded is also sent on
    ''' save.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CountryEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Holds one country record's description, abbreviation, address format ID and inactive
        ''' flag, and moves them between typed properties and a DataFormItem. Loading runs through
        ''' SetValues, which the reply and DataFormItem constructors and the
        ''' SetValuesFromDataFormItem override all call. Saving runs through ToDataFormItem, which
        ''' builds a fresh item from the current property values. The form instance ID comes from
        ''' CountryEditForm.SpecId rather than from any value held by the instance.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return CountryEditForm.SpecId
            End Get
        End Property

#Region " Constructors "

        Public Sub New()
            ' The cast to String chooses the String overload of the base constructor, so this form
            ' passes Nothing as the record ID.
            MyBase.new(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' request is read before reply is checked, so request must not be Nothing. A Nothing reply
        ''' leaves all four fields Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, _
            ByVal request As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            ' reply and its DataFormItem are checked separately, and either being Nothing skips
            ' loading, so the object keeps only the record ID taken from request.
            If reply IsNot Nothing Then
                If Not reply.DataFormItem Is Nothing Then
                    Me.SetValues(reply.DataFormItem)
                End If
            End If

        End Sub

        ''' <summary>
        ''' No base constructor is named, so the base class's parameterless constructor runs first,
        ''' and a Nothing dfi leaves all four fields Nothing.
        ''' </summary>
        Public Sub New(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            ' The XML string goes to the base class's String overload of
            ' SetValuesFromDataFormItem, because the override in this class only takes a
            ' DataFormItem.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

        ''' <summary>
        ''' Nullable types let the address format ID and the flag stay unset, which is kept apart
        ''' from Guid.Empty or False.
        ''' </summary>
        Private _DESCRIPTION as String
        Private _ABBREVIATION as String
        Private _COUNTRYADDRESSFORMATID as System.Nullable(Of System.Guid)
        Private _INACTIVE as System.Nullable(Of System.Boolean)


#Region " Properties "

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(Value As String)
                _DESCRIPTION = Value
            End Set
        End Property

        Public Property ABBREVIATION() As String
            Get
                Return _ABBREVIATION
            End Get
            Set(Value As String)
                _ABBREVIATION = Value
            End Set
        End Property

        Public Property COUNTRYADDRESSFORMATID() As System.Nullable(Of System.Guid)
            Get
                Return _COUNTRYADDRESSFORMATID
            End Get
            Set(Value As System.Nullable(Of System.Guid))
                _COUNTRYADDRESSFORMATID = Value
            End Set
        End Property

        Public Property INACTIVE() As System.Nullable(Of System.Boolean)
            Get
                Return _INACTIVE
            End Get
            Set(Value As System.Nullable(Of System.Boolean))
                _INACTIVE = Value
            End Set
        End Property



#End Region

        Public Overrides Function ToDataFormItem() As DorveTec.XmlTypes.DataForms.DataFormItem
            ' Prepare a DataFormItem for saving
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' A field missing from dfi leaves its property unchanged. oINACTIVE starts as False,
        ''' because Nothing means False for a Boolean, but it is stored only when the field is
        ''' present.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
            ' dfi is used without a Nothing check, so callers must pass an item; the constructors
            ' check this, but SetValuesFromDataFormItem passes its argument straight through.
            Dim o As Object = Nothing
            Dim dff As DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim oDESCRIPTION as String = Nothing
            Dim oABBREVIATION as String = Nothing
            ' The local is a plain Guid, so any value read from dfi is stored as a Nullable that
            ' has a value, even when it is Guid.Empty.
            Dim oCOUNTRYADDRESSFORMATID as System.Guid = System.Guid.Empty
            Dim oINACTIVE as System.Boolean = Nothing


            oDESCRIPTION = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", oDESCRIPTION) Then
                Me.DESCRIPTION = oDESCRIPTION
            End If
            oABBREVIATION = Nothing
            If dfi.TryGetValueForPropertyAssignment("ABBREVIATION", oABBREVIATION) Then
                Me.ABBREVIATION = oABBREVIATION
            End If
            oCOUNTRYADDRESSFORMATID = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYADDRESSFORMATID", oCOUNTRYADDRESSFORMATID) Then
                Me.COUNTRYADDRESSFORMATID = oCOUNTRYADDRESSFORMATID
            End If
            oINACTIVE = Nothing
            If dfi.TryGetValueForPropertyAssignment("INACTIVE", oINACTIVE) Then
                Me.INACTIVE = oINACTIVE
            End If

        End Sub

        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Each call builds a new item from the current property values, so nothing from the
            ' item that was loaded carries over.
            Dim dfi As New DorveTec.XmlTypes.DataForms.DataFormItem()

            Dim v As Object = Nothing
            v = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", v)
            v = Me.ABBREVIATION
            dfi.SetValueIfNotNull("ABBREVIATION", v)
            ' v is an Object, so a Nullable Guid with a value is boxed as a Guid, while an unset
            ' one boxes to Nothing.
            v = Me.COUNTRYADDRESSFORMATID
            dfi.SetValueIfNotNull("COUNTRYADDRESSFORMATID", v)
            ' INACTIVE is Nullable, so a flag that was never set is passed on as Nothing rather
            ' than False.
            v = Me.INACTIVE
            dfi.SetValueIfNotNull("INACTIVE", v)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Routes base-class loading through the same SetValues that the constructors use, so
            ' both paths fill the fields the same way.
            SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
#End Region
