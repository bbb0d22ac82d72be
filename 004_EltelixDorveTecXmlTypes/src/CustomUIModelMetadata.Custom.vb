' Partial part of CustomUIModelMetadata that adds loading, optionally checked against the type's
' schema set, plus rules the schema does not express.
Imports Eltelix.DorveTec

Partial Public NotInheritable Class CustomUIModelMetadata

    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet("CustomUIModelMetadata.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validate As Boolean) As CustomUIModelMetadata
        If Not validate Then
            Return Common.CreateFromXML(Of CustomUIModelMetadata)(xml)
        Else
            Dim metaData As CustomUIModelMetadata = Common.CreateFromXML(Of CustomUIModelMetadata)(xml, _schemaSet)
            CustomUIModelMetadata.Validate(metaData)
            Return metaData
        End If
    End Function

    ''' <summary>
    ''' Three inherited list elements must be absent in this document kind. Each present one throws
    ''' in the order checked, so only the first violation is reported.
    ''' </summary>
    Public Shared Sub Validate(ByVal metadata As CustomUIModelMetadata)
        If Not metadata.DependencyList Is Nothing Then
            Throw New Exception("The DependencyList element is not a valid for a CustomUIModel document.")
        End If
        If Not metadata.ImpliedSecurityList Is Nothing Then
            Throw New Exception("The ImpliedSecurityList element is not a valid for a CustomUIModel document.")
        End If
        If Not metadata.InstalledProductList Is Nothing Then
            Throw New Exception("The InstalledProductList element is not a valid for a CustomUIModel document.")
        End If
        If Not metadata.FormMetaData Is Nothing Then
            ' Form metadata is optional, but when present it goes through its own validation.
            Eltelix.DorveTec.XmlTypes.FormMetaData.Validate(metadata.FormMetaData)
        End If
    End Sub

End Class
