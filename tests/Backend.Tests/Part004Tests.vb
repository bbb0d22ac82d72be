Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Xunit

''' <summary>
''' Jobs of part 004 (Eltelix.DorveTec.XmlTypes): data form items written to XML and read back,
''' and spec documents loaded against the embedded schemas.
''' </summary>
Public Class Part004Tests

    <Fact>
    Public Sub DataFormItemWithSeveralFieldTypesRoundTripsThroughXml()
        Dim id As New Guid("6f1c2d0a-5b7e-4c44-9a51-0d3e2f6a7b81")
        Dim phone As New DataFormItem()
        phone.SetValue("NUMBER", "555-0100")
        Dim item As New DataFormItem()
        item.SetValue("NAME", "Smith & <Co>")
        item.SetValue("ID", id)
        item.SetValue("BIRTHDATE", New Date(1984, 3, 5))
        item.SetValue("AMOUNT", 1234.56D)
        item.SetValue("ACTIVE", True)
        item.SetValue("PHONES", New DataFormItem() {phone})

        Dim back As DataFormItem = DataFormItem.CreateFromXml(item.ToXml())

        Assert.Equal("Smith & <Co>", back.Values("NAME").Value)
        Assert.Equal(id, back.Values("ID").Value)
        Assert.Equal(New Date(1984, 3, 5), back.Values("BIRTHDATE").Value)
        Assert.Equal(1234.56D, back.Values("AMOUNT").Value)
        Assert.Equal(True, back.Values("ACTIVE").Value)
        Dim phones = DirectCast(back.Values("PHONES").Value, DataFormItemArrayValue).Items
        Assert.Equal("555-0100", phones(0).Values("NUMBER").Value)
    End Sub

    <Fact>
    Public Sub MalformedDataFormItemXmlIsRefused()
        Assert.ThrowsAny(Of InvalidOperationException)(Function() DataFormItem.CreateFromXml("<DataFormItem xmlns=""bb_dorvetec_dataforms""><Values>"))
    End Sub

    <Fact>
    Public Sub SpecIsCreatedFromXmlWithSchemaValidation()
        Dim spec = CodeTableSpec.CreateFromXML("<CodeTableSpec xmlns=""bb_dorvetec_codetable"" ID=""0b9d1e7c-3f2a-4d5b-8c6e-1a2b3c4d5e6f"" Name=""Phone type"" DBTablename=""PHONETYPECODE"" SortMethod=""UserDefined"" />", True)

        Assert.Equal("PHONETYPECODE", spec.DBTablename)
        Assert.Equal(SortMethodType.UserDefined, spec.SortMethod)
        Assert.Equal(CatalogItemType.CodeTableSpec, spec.CatalogType)
    End Sub

    <Fact>
    Public Sub SpecNotMatchingItsSchemaIsRefusedOnlyWhenValidating()
        Dim xml = "<CodeTableSpec xmlns=""bb_dorvetec_codetable"" ID=""0b9d1e7c-3f2a-4d5b-8c6e-1a2b3c4d5e6f"" Name=""Phone type"" DBTablename=""PHONETYPECODE"" Colour=""red"" />"

        Dim ex = Assert.ThrowsAny(Of Exception)(Function() CodeTableSpec.CreateFromXML(xml, True))
        Assert.Contains("did not conform to the schema", ex.Message)
        Assert.Equal("PHONETYPECODE", CodeTableSpec.CreateFromXML(xml, False).DBTablename)
    End Sub
End Class
