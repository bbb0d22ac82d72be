' Builds ViewDataFormTemplateSpec objects from XML and checks them against rules the schema cannot
' express. A spec backed by a stored procedure must name a procedure found in its creation SQL,
' and HasID must agree with RecordType. The form metadata is checked as well. The read-only
' properties report what kind of implementation the single Item element holds and which name the
' UI shows.
Imports System
Imports System.Linq
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Partial Public NotInheritable Class ViewDataFormTemplateSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once per type and shared by all calls. It includes PageDefinitionSpec.xsd because
    ''' AlterExistingPages lives in the pagedefinition namespace.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = CreateSchemaSet( _
                    "ViewDataFormTemplateSpec.xsd", _
                    "CommonTypes.xsd", _
                    "PageDefinitionSpec.xsd", _
                    "microsoft.wsdl.types.xsd" _
    )

    ''' <summary>
    ''' With validateSpec False the XML is only deserialized. With True it is read against the
    ''' schema set and then passed through Validate, so both layers of checks apply.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As ViewDataFormTemplateSpec
        Dim retval As ViewDataFormTemplateSpec
        If validateSpec = False Then
            retval = Common.CreateFromXML(Of ViewDataFormTemplateSpec)(xml)
        Else
            retval = Common.CreateFromXML(Of ViewDataFormTemplateSpec)(xml, _schemaSet)
            Validate(retval)
        End If

        Return retval
    End Function


    Public Shared Sub Validate(ByVal spec As ViewDataFormTemplateSpec)
        If spec.ImplementationType = CatalogImplementationType.SP Then
            Dim sp As SPCatalogImplementation = CType(spec.Item, SPCatalogImplementation)
            ' A substring test on the trimmed name: SPName " USP_X " becomes "USP_X" and passes if
            ' "USP_X" appears anywhere in the SQL. String.Contains is ordinal, so case must match.
            If sp.CreateProcedureSQL.Contains(Trim(sp.SPName)) = False Then
                Throw New Exception("The SPName attribute specified is not a part of the CreateProcedureSQL element.")
            End If

            ' validate the SPCatalogImplementation
            SPCatalogImplementation.Validate(sp, spec.CatalogType)
        End If

        ' Validate the ID 
        If spec.HasID Then
            ' Len of Nothing is 0, so a missing RecordType attribute counts as empty. HasID True
            ' needs a RecordType; HasID False forbids one.
            If Len(spec.RecordType) = 0 Then
                Throw New Exception("The RecordType attribute must be specified for view forms that require an ID parameter. The HasID attribute must be false for view forms that do not require an ID parameter.")
            End If
        Else
            If Len(spec.RecordType) > 0 Then
                Throw New Exception("The RecordType attribute should not be specified for view forms that do not require an ID parameter.")
            End If
        End If

        ' This flag is only allowed when HasID is True.
        If spec.BPSecurityRecordIDIsParameterSetID Then
            If Not (spec.HasID) Then
                Throw New Exception("The RecordType attribute must be specified for view forms with the 'BPSecurityRecordIDIsParameterSetID' indicator set.")
            End If
        End If

        If Not spec.FormMetaData Is Nothing Then
            FormMetaData.Validate(spec.FormMetaData)
        End If
    End Sub

    Public ReadOnly Property ImplementationType() As CatalogImplementationType
        Get
            ' Derived from the runtime type of Item, which is either the CLRDataForm or the
            ' SPDataForm element.
            Return GetCatalogImplementationType(Me.Item)
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
     Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            Return ImplementationType = CatalogImplementationType.CLR
        End Get
    End Property


    <System.Xml.Serialization.XmlIgnore()> _
Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            Return Len(NameUIOverride) > 0
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
Public Overrides ReadOnly Property UIName() As String
        Get
            ' An override that is Nothing or empty falls back to Name.
            If Len(NameUIOverride) > 0 Then
                Return NameUIOverride
            Else
                Return Me.Name
            End If
        End Get
    End Property

End Class
