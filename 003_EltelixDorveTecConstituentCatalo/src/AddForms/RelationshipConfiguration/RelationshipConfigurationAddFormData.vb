' Holds the field values of a relationship-configuration add form and converts them to and from a
' DataFormItem keyed by upper-case field names. The constructors can fill the object from a load
' reply, a parsed DataFormItem or its XML text. Every one of those routes ends in SetValues.
' ToDataFormItem goes the other way through BuildDataFormItemForSave, which writes the same twelve
' field names. A field added here therefore needs a property and an entry in both methods. The
' field initializers are the values the form starts with when no source supplies a field.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.RelationshipConfiguration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipConfigurationAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        ''' <summary>
        ''' Starts as Nothing and stays so unless a loaded item carries a RELATIONSHIP value or a
        ''' caller sets it.
        ''' </summary>
        Private _RELATIONSHIP As String
        
        ''' <summary>
        ''' A non-nullable enum, so it always holds a value, starting at Any (0). On save it is
        ''' therefore never handed over as Nothing.
        ''' </summary>
        Private _GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Any
        
        ''' <summary>
        ''' The four APPLIESTO flags default to True. SetValues replaces a default only when the
        ''' source item has that field, so an item without APPLIESTOGROUPS leaves that flag True.
        ''' </summary>
        Private _APPLIESTOINDIVIDUALS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        Private _APPLIESTOORGANIZATIONS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        Private _APPLIESTOGROUPS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        Private _APPLIESTOSTUDENTS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        ''' <summary>
        ''' The four RELATESTO flags follow the same rule as the APPLIESTO ones: True until a loaded
        ''' item or a caller says otherwise.
        ''' </summary>
        Private _RELATESTOINDIVIDUALS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        Private _RELATESTOORGANIZATIONS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        Private _RELATESTOGROUPS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        Private _RELATESTOSTUDENTS As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        ''' <summary>
        ''' These two flags start False, unlike the eight flags above. Being Nullable, they can also
        ''' be cleared to Nothing by a caller.
        ''' </summary>
        Private _ISEMPLOYEERELATIONSHIP As System.Nullable(Of Boolean) = CType(false,Boolean)
        
        Private _ISPEERRELATIONSHIPTYPE As System.Nullable(Of Boolean) = CType(false,Boolean)
        
        ''' <summary>
        ''' Leaves every field at its initializer value.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies values only when both the reply and its DataFormItem exist; otherwise the object
        ''' keeps its defaults.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Passing Nothing is allowed: SetValues returns at once and the defaults stay.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub
        
        ''' <summary>
        ''' Passes the XML text to SetValuesFromDataFormItem. The override in this class that takes
        ''' a parsed item forwards to SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property RELATIONSHIP() As String
            Get
                Return Me._RELATIONSHIP
            End Get
            Set
                Me._RELATIONSHIP = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set accepts any GENDERCODEVALUES value, including ones other than Any, Male and Female,
        ''' because VB enums do not restrict their range.
        ''' </summary>
        Public Property GENDERCODE() As GENDERCODEVALUES
            Get
                Return Me._GENDERCODE
            End Get
            Set
                Me._GENDERCODE = value
            End Set
        End Property
        
        Public Property APPLIESTOINDIVIDUALS() As System.Nullable(Of Boolean)
            Get
                Return Me._APPLIESTOINDIVIDUALS
            End Get
            Set
                Me._APPLIESTOINDIVIDUALS = value
            End Set
        End Property
        
        Public Property APPLIESTOORGANIZATIONS() As System.Nullable(Of Boolean)
            Get
                Return Me._APPLIESTOORGANIZATIONS
            End Get
            Set
                Me._APPLIESTOORGANIZATIONS = value
            End Set
        End Property
        
        Public Property APPLIESTOGROUPS() As System.Nullable(Of Boolean)
            Get
                Return Me._APPLIESTOGROUPS
            End Get
            Set
                Me._APPLIESTOGROUPS = value
            End Set
        End Property
        
        Public Property APPLIESTOSTUDENTS() As System.Nullable(Of Boolean)
            Get
                Return Me._APPLIESTOSTUDENTS
            End Get
            Set
                Me._APPLIESTOSTUDENTS = value
            End Set
        End Property
        
        Public Property RELATESTOINDIVIDUALS() As System.Nullable(Of Boolean)
            Get
                Return Me._RELATESTOINDIVIDUALS
            End Get
            Set
                Me._RELATESTOINDIVIDUALS = value
            End Set
        End Property
        
        Public Property RELATESTOORGANIZATIONS() As System.Nullable(Of Boolean)
            Get
                Return Me._RELATESTOORGANIZATIONS
            End Get
            Set
                Me._RELATESTOORGANIZATIONS = value
            End Set
        End Property
        
        Public Property RELATESTOGROUPS() As System.Nullable(Of Boolean)
            Get
                Return Me._RELATESTOGROUPS
            End Get
            Set
                Me._RELATESTOGROUPS = value
            End Set
        End Property
        
        Public Property RELATESTOSTUDENTS() As System.Nullable(Of Boolean)
            Get
                Return Me._RELATESTOSTUDENTS
            End Get
            Set
                Me._RELATESTOSTUDENTS = value
            End Set
        End Property
        
        Public Property ISEMPLOYEERELATIONSHIP() As System.Nullable(Of Boolean)
            Get
                Return Me._ISEMPLOYEERELATIONSHIP
            End Get
            Set
                Me._ISEMPLOYEERELATIONSHIP = value
            End Set
        End Property
        
        Public Property ISPEERRELATIONSHIPTYPE() As System.Nullable(Of Boolean)
            Get
                Return Me._ISPEERRELATIONSHIPTYPE
            End Get
            Set
                Me._ISPEERRELATIONSHIPTYPE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reports the spec id exposed by RelationshipConfigurationAddForm as the identity of the
        ''' form this data belongs to.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return RelationshipConfigurationAddForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds a new item on every call, so property changes made later do not show up in an
        ''' item returned earlier.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Reads each known field by name and assigns it only when TryGetValueForPropertyAssignment
        ''' returns True. A missing field leaves the current property value untouched, which is how
        ''' the field initializers act as defaults. Calling it twice merges the items: the second
        ''' item only overwrites the fields it contains.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim value As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim RELATIONSHIPLocal As String = Nothing
            RELATIONSHIPLocal = Nothing
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIP", RELATIONSHIPLocal) Then
                Me.RELATIONSHIP = RELATIONSHIPLocal
            End If
            ' The field is read as a Byte and then cast to the enum, so a stored 2 becomes Female
            ' and 0 becomes Any. The cast does not check the range, so a stored 5 becomes an
            ' unnamed GENDERCODEVALUES value 5.
            Dim GENDERCODELocal As Byte = 0
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", GENDERCODELocal) Then
                Me.GENDERCODE = CType(GENDERCODELocal,GENDERCODEVALUES)
            End If
            ' Each flag is read through a plain Boolean local, so a successful read sets the
            ' property to True or False, never Nothing. The local's False start value is discarded
            ' when the call returns False.
            Dim APPLIESTOINDIVIDUALSLocal As Boolean = CType(false,Boolean)
            APPLIESTOINDIVIDUALSLocal = false
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOINDIVIDUALS", APPLIESTOINDIVIDUALSLocal) Then
                Me.APPLIESTOINDIVIDUALS = APPLIESTOINDIVIDUALSLocal
            End If
            Dim APPLIESTOORGANIZATIONSLocal As Boolean = CType(false,Boolean)
            APPLIESTOORGANIZATIONSLocal = false
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOORGANIZATIONS", APPLIESTOORGANIZATIONSLocal) Then
                Me.APPLIESTOORGANIZATIONS = APPLIESTOORGANIZATIONSLocal
            End If
            Dim APPLIESTOGROUPSLocal As Boolean = CType(false,Boolean)
            APPLIESTOGROUPSLocal = false
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOGROUPS", APPLIESTOGROUPSLocal) Then
                Me.APPLIESTOGROUPS = APPLIESTOGROUPSLocal
            End If
            Dim APPLIESTOSTUDENTSLocal As Boolean = CType(false,Boolean)
            APPLIESTOSTUDENTSLocal = false
            If dfi.TryGetValueForPropertyAssignment("APPLIESTOSTUDENTS", APPLIESTOSTUDENTSLocal) Then
                Me.APPLIESTOSTUDENTS = APPLIESTOSTUDENTSLocal
            End If
            Dim RELATESTOINDIVIDUALSLocal As Boolean = CType(false,Boolean)
            RELATESTOINDIVIDUALSLocal = false
            If dfi.TryGetValueForPropertyAssignment("RELATESTOINDIVIDUALS", RELATESTOINDIVIDUALSLocal) Then
                Me.RELATESTOINDIVIDUALS = RELATESTOINDIVIDUALSLocal
            End If
            Dim RELATESTOORGANIZATIONSLocal As Boolean = CType(false,Boolean)
            RELATESTOORGANIZATIONSLocal = false
            If dfi.TryGetValueForPropertyAssignment("RELATESTOORGANIZATIONS", RELATESTOORGANIZATIONSLocal) Then
                Me.RELATESTOORGANIZATIONS = RELATESTOORGANIZATIONSLocal
            End If
            Dim RELATESTOGROUPSLocal As Boolean = CType(false,Boolean)
            RELATESTOGROUPSLocal = false
            If dfi.TryGetValueForPropertyAssignment("RELATESTOGROUPS", RELATESTOGROUPSLocal) Then
                Me.RELATESTOGROUPS = RELATESTOGROUPSLocal
            End If
            Dim RELATESTOSTUDENTSLocal As Boolean = CType(false,Boolean)
            RELATESTOSTUDENTSLocal = false
            If dfi.TryGetValueForPropertyAssignment("RELATESTOSTUDENTS", RELATESTOSTUDENTSLocal) Then
                Me.RELATESTOSTUDENTS = RELATESTOSTUDENTSLocal
            End If
            Dim ISEMPLOYEERELATIONSHIPLocal As Boolean = CType(false,Boolean)
            ISEMPLOYEERELATIONSHIPLocal = false
            If dfi.TryGetValueForPropertyAssignment("ISEMPLOYEERELATIONSHIP", ISEMPLOYEERELATIONSHIPLocal) Then
                Me.ISEMPLOYEERELATIONSHIP = ISEMPLOYEERELATIONSHIPLocal
            End If
            Dim ISPEERRELATIONSHIPTYPELocal As Boolean = CType(false,Boolean)
            ISPEERRELATIONSHIPTYPELocal = false
            If dfi.TryGetValueForPropertyAssignment("ISPEERRELATIONSHIPTYPE", ISPEERRELATIONSHIPTYPELocal) Then
                Me.ISPEERRELATIONSHIPTYPE = ISPEERRELATIONSHIPTYPELocal
            End If
        End Sub
        
        ''' <summary>
        ''' Writes the twelve fields into a fresh DataFormItem under the same names that SetValues
        ''' reads.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing
            ' Each property is boxed into the shared Object local before the call. A Nullable with
            ' no value boxes to Nothing, so a cleared flag or an unset RELATIONSHIP reaches
            ' SetValueIfNotNull as Nothing.
            value = Me.RELATIONSHIP
            dfi.SetValueIfNotNull("RELATIONSHIP", value)
            ' GENDERCODE boxes as the enum and is never Nothing, so this field is always passed
            ' with a value.
            value = Me.GENDERCODE
            dfi.SetValueIfNotNull("GENDERCODE", value)
            value = Me.APPLIESTOINDIVIDUALS
            dfi.SetValueIfNotNull("APPLIESTOINDIVIDUALS", value)
            value = Me.APPLIESTOORGANIZATIONS
            dfi.SetValueIfNotNull("APPLIESTOORGANIZATIONS", value)
            value = Me.APPLIESTOGROUPS
            dfi.SetValueIfNotNull("APPLIESTOGROUPS", value)
            value = Me.APPLIESTOSTUDENTS
            dfi.SetValueIfNotNull("APPLIESTOSTUDENTS", value)
            value = Me.RELATESTOINDIVIDUALS
            dfi.SetValueIfNotNull("RELATESTOINDIVIDUALS", value)
            value = Me.RELATESTOORGANIZATIONS
            dfi.SetValueIfNotNull("RELATESTOORGANIZATIONS", value)
            value = Me.RELATESTOGROUPS
            dfi.SetValueIfNotNull("RELATESTOGROUPS", value)
            value = Me.RELATESTOSTUDENTS
            dfi.SetValueIfNotNull("RELATESTOSTUDENTS", value)
            value = Me.ISEMPLOYEERELATIONSHIP
            dfi.SetValueIfNotNull("ISEMPLOYEERELATIONSHIP", value)
            value = Me.ISPEERRELATIONSHIPTYPE
            dfi.SetValueIfNotNull("ISPEERRELATIONSHIPTYPE", value)
            Return dfi
        End Function
        
        ''' <summary>
        ''' Routes the base-class override to SetValues, so the same merge-over-defaults rules
        ''' apply.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' These numbers are what SetValues expects in the GENDERCODE field's Byte: 0, 1 and 2.
        ''' </summary>
        Public Enum GENDERCODEVALUES
            
            Any = 0
            
            Male = 1
            
            Female = 2
        End Enum
    End Class
End Namespace
