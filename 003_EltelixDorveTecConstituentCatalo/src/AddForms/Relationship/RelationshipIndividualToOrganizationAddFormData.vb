' Holds the values of the individual-to-organization relationship add form and converts them to
' and from a DataFormItem. The reply constructor, the DataFormItem constructor and
' SetValuesFromDataFormItem all pass a DataFormItem to SetValues, which copies each readable key
' into its property. ToDataFormItem builds a new item through BuildDataFormItemForSave.
' DataFormInstanceID returns the same spec ID that RelationshipIndividualToOrganizationAddForm
' uses to load, so save and load refer to one form.
Imports Eltelix.DorveTec.Xml

Namespace AddForms.Relationship
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipIndividualToOrganizationAddFormData
Inherits Eltelix.DorveTec.WebAPI.AddFormData

    ''' <summary>
    ''' Each field backs one public property. The nullable types let "never set" stay distinct from
    ''' a value.
    ''' </summary>
    Private _CONSTITUENTNAME As String
    Private _RECIPROCALCONSTITUENTID As System.Guid?
    Private _RECIPROCALTYPECODEID As System.Guid?
    Private _RELATIONSHIPTYPECODEID As System.Guid?
    ''' <summary>
    ''' The Boolean? flags start as False, so a new instance saves False for each of them rather
    ''' than an absent value.
    ''' </summary>
    Private _ISCONTACT As Boolean? = False
    Private _ISPRIMARYCONTACT As Boolean? = False
    Private _CONTACTTYPECODEID As System.Guid?
    Private _STARTDATE As Date?
    Private _ENDDATE As Date?
    Private _POSITION As String
    Private _ISPRIMARYBUSINESS As Boolean? = False
    Private _ISMATCHINGGIFTRELATIONSHIP As Boolean? = False
    Public Sub New()
    End Sub

    ''' <summary>
    ''' A missing reply, or one with no DataFormItem, leaves every field at its initializer: flags
    ''' False and everything else Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' SetValues returns at once on Nothing, so passing Nothing gives default values.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' The XML string goes to the base class's string overload rather than straight to SetValues.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CONSTITUENTNAME As String
        Get
            Return Me._CONSTITUENTNAME
        End Get
        Set(ByVal value As String)
            Me._CONSTITUENTNAME = value
        End Set
    End Property

    Public Property RECIPROCALCONSTITUENTID As System.Guid?
        Get
            Return Me._RECIPROCALCONSTITUENTID
        End Get
        Set(ByVal value As System.Guid?)
            Me._RECIPROCALCONSTITUENTID = value
        End Set
    End Property

    Public Property RECIPROCALTYPECODEID As System.Guid?
        Get
            Return Me._RECIPROCALTYPECODEID
        End Get
        Set(ByVal value As System.Guid?)
            Me._RECIPROCALTYPECODEID = value
        End Set
    End Property

    Public Property RELATIONSHIPTYPECODEID As System.Guid?
        Get
            Return Me._RELATIONSHIPTYPECODEID
        End Get
        Set(ByVal value As System.Guid?)
            Me._RELATIONSHIPTYPECODEID = value
        End Set
    End Property

    Public Property ISCONTACT As Boolean?
        Get
            Return Me._ISCONTACT
        End Get
        Set(ByVal value As Boolean?)
            Me._ISCONTACT = value
        End Set
    End Property

    Public Property ISPRIMARYCONTACT As Boolean?
        Get
            Return Me._ISPRIMARYCONTACT
        End Get
        Set(ByVal value As Boolean?)
            Me._ISPRIMARYCONTACT = value
        End Set
    End Property

    Public Property CONTACTTYPECODEID As System.Guid?
        Get
            Return Me._CONTACTTYPECODEID
        End Get
        Set(ByVal value As System.Guid?)
            Me._CONTACTTYPECODEID = value
        End Set
    End Property

    Public Property STARTDATE As Date?
        Get
            Return Me._STARTDATE
        End Get
        Set(ByVal value As Date?)
            Me._STARTDATE = value
        End Set
    End Property

    Public Property ENDDATE As Date?
        Get
            Return Me._ENDDATE
        End Get
        Set(ByVal value As Date?)
            Me._ENDDATE = value
        End Set
    End Property

    Public Property POSITION As String
        Get
            Return Me._POSITION
        End Get
        Set(ByVal value As String)
            Me._POSITION = value
        End Set
    End Property

    Public Property ISPRIMARYBUSINESS As Boolean?
        Get
            Return Me._ISPRIMARYBUSINESS
        End Get
        Set(ByVal value As Boolean?)
            Me._ISPRIMARYBUSINESS = value
        End Set
    End Property

    Public Property ISMATCHINGGIFTRELATIONSHIP As Boolean?
        Get
            Return Me._ISMATCHINGGIFTRELATIONSHIP
        End Get
        Set(ByVal value As Boolean?)
            Me._ISMATCHINGGIFTRELATIONSHIP = value
        End Set
    End Property
    ''' <summary>
    ''' This is the value RelationshipIndividualToOrganizationAddForm.CreateLoadRequest passes as
    ''' the spec ID, so saved data names the same form spec it was loaded with.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return RelationshipIndividualToOrganizationAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each call builds a new DataFormItem from the current property values.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each key the item yields into its property. Keys that are absent or unreadable leave
    ''' their property as it was, so repeated calls merge values instead of resetting them. A
    ''' Nothing item changes nothing.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        If dfi Is Nothing Then
            Exit Sub
        End If

        Dim v As Object = Nothing
        Dim vr As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim s As String = Nothing
        ' These receivers are non-nullable, so a value read through them always gives the property
        ' a value. SetValues never sets a Guid? or Boolean? property back to Nothing.
        Dim i As System.Guid
        Dim d As Date? = Nothing
        Dim b As Boolean

        'CONSTITUENTNAME -- System.String
        s = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", s) Then
            Me.CONSTITUENTNAME = s
        End If

        'RECIPROCALCONSTITUENTID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", i) Then
            Me.RECIPROCALCONSTITUENTID = i
        End If

        'RECIPROCALTYPECODEID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", i) Then
            Me.RECIPROCALTYPECODEID = i
        End If

        'RELATIONSHIPTYPECODEID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", i) Then
            Me.RELATIONSHIPTYPECODEID = i
        End If

        'ISCONTACT -- System.Boolean?
        b = False
        If dfi.TryGetValueForPropertyAssignment("ISCONTACT", b) Then
            Me.ISCONTACT = b
        End If

        'ISPRIMARYCONTACT -- System.Boolean?
        b = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", b) Then
            Me.ISPRIMARYCONTACT = b
        End If

        'CONTACTTYPECODEID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", i) Then
            Me.CONTACTTYPECODEID = i
        End If

        'STARTDATE -- System.DateTime?
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", d) Then
            Me.STARTDATE = d
        End If

        'ENDDATE -- System.DateTime?
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", d) Then
            Me.ENDDATE = d
        End If

        'POSITION -- System.String
        s = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSITION", s) Then
            Me.POSITION = s
        End If

        'ISPRIMARYBUSINESS -- System.Boolean?
        b = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", b) Then
            Me.ISPRIMARYBUSINESS = b
        End If

        'ISMATCHINGGIFTRELATIONSHIP -- System.Boolean?
        b = False
        If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", b) Then
            Me.ISMATCHINGGIFTRELATIONSHIP = b
        End If

    End Sub

    ''' <summary>
    ''' Writes every property except CONSTITUENTNAME. That name is read by SetValues but not
    ''' included in the saved item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim o As Object = Nothing

        'note about GUID.Empty fields below: Since we want to treat guid fields as string-based
        'foreign key values (refer to the requirements for list dataforms), we need to serialize
        'emptyguid in lieu of null in the DFI. This enforces the dorvetec "empty string for the keystring
        'is the same as null" rule in a consistent way for *this* dataform, but keep in mind that
        'going the other way (serializing null in lieu of emptyguid back to the DFI) will result
        'in the XmlDataFormItemManager not writing anything into the list elements.

        'RECIPROCALCONSTITUENTID -- System.Guid?
        o = Me.RECIPROCALCONSTITUENTID
        ' Assigning a Guid? with no value to Object gives Nothing, so an unset ID reaches
        ' SetValueIfNotNull as Nothing.
        dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", o)

        'RECIPROCALTYPECODEID -- System.Guid?
        o = Me.RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", o)

        'RELATIONSHIPTYPECODEID -- System.Guid?
        o = Me.RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", o)

        'ISCONTACT -- System.Boolean?
        o = Me.ISCONTACT
        ' ISCONTACT starts as False and SetValues only assigns non-Nothing values, so unless a
        ' caller set Nothing, this passes a real Boolean.
        dfi.SetValueIfNotNull("ISCONTACT", o)

        'ISPRIMARYCONTACT -- System.Boolean?
        o = Me.ISPRIMARYCONTACT
        dfi.SetValueIfNotNull("ISPRIMARYCONTACT", o)

        'CONTACTTYPECODEID -- System.Guid?
        o = Me.CONTACTTYPECODEID
        dfi.SetValueIfNotNull("CONTACTTYPECODEID", o)

        'STARTDATE -- System.DateTime?
        o = Me.STARTDATE
        dfi.SetValueIfNotNull("STARTDATE", o)

        'ENDDATE -- System.DateTime?
        o = Me.ENDDATE
        dfi.SetValueIfNotNull("ENDDATE", o)

        'POSITION -- System.String
        o = Me.POSITION
        ' POSITION is a String, so it reaches SetValueIfNotNull as Nothing whenever it was never
        ' set or loaded.
        dfi.SetValueIfNotNull("POSITION", o)

        'ISPRIMARYBUSINESS -- System.Boolean?
        o = Me.ISPRIMARYBUSINESS
        dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", o)

        'ISMATCHINGGIFTRELATIONSHIP -- System.Boolean?
        o = Me.ISMATCHINGGIFTRELATIONSHIP
        dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", o)

        ' The caller gets the new item, holding only the keys set above.
        Return dfi
    End Function

    ''' <summary>
    ''' Routes base-class calls that supply a DataFormItem into SetValues, applying the same merge
    ''' rules as the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class
End Namespace
