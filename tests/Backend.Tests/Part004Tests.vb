Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes.Kpi
Imports Xunit

''' <summary>
''' Jobs of part 004 (Eltelix.DorveTec.XmlTypes): data form items written to XML and read back,
''' and spec documents loaded against the embedded schemas.
''' </summary>
Public Class Part004Tests

    ''' <summary>
    ''' A fixed Guid gives the ID field a known value, so the read-back Guid can be compared
    ''' directly with Assert.Equal.
    ''' </summary>
    <Fact>
    Public Sub DataFormItemWithSeveralFieldTypesRoundTripsThroughXml()
        Dim id As New Guid("6f1c2d0a-5b7e-4c44-9a51-0d3e2f6a7b81")
        ' The phone item is nested under its parent as a one-element array, so both ToXml and
        ' CreateFromXml must handle a child DataFormItem inside the parent's XML.
        Dim phone As New DataFormItem()
        phone.SetValue("NUMBER", "555-0100")
        Dim item As New DataFormItem()
        ' The ampersand and angle brackets have to be escaped on write and unescaped on read. Text
        ' written unescaped would make the document malformed and CreateFromXml would refuse it.
        item.SetValue("NAME", "Smith & <Co>")
        item.SetValue("ID", id)
        item.SetValue("BIRTHDATE", New Date(1984, 3, 5))
        ' The D suffix makes this a Decimal. Assert.Equal on boxed values compares by type as well
        ' as by value, so the field must come back as Decimal and not as Double or String.
        item.SetValue("AMOUNT", 1234.56D)
        item.SetValue("ACTIVE", True)
        item.SetValue("PHONES", New DataFormItem() {phone})

        ' Full round trip: the XML text produced by ToXml is the only thing handed to
        ' CreateFromXml, so every value below must be rebuilt from that text alone.
        Dim back As DataFormItem = DataFormItem.CreateFromXml(item.ToXml())

        Assert.Equal("Smith & <Co>", back.Values("NAME").Value)
        Assert.Equal(id, back.Values("ID").Value)
        Assert.Equal(New Date(1984, 3, 5), back.Values("BIRTHDATE").Value)
        Assert.Equal(1234.56D, back.Values("AMOUNT").Value)
        Assert.Equal(True, back.Values("ACTIVE").Value)
        ' DirectCast fails with InvalidCastException unless PHONES is read back as a
        ' DataFormItemArrayValue. Its Items then give access to the nested item's own values.
        Dim phones = DirectCast(back.Values("PHONES").Value, DataFormItemArrayValue).Items
        Assert.Equal("555-0100", phones(0).Values("NUMBER").Value)
    End Sub

    <Fact>
    Public Sub DataFormItemWithSByteFieldRoundTripsThroughXml()
        Dim item As New DataFormItem()
        ' CSByte gives a signed byte. The negative value checks that both the sign and the SByte
        ' type survive, because a boxed Short or Integer -5 would not equal a boxed SByte -5.
        item.SetValue("OFFSET", CSByte(-5))

        Dim back As DataFormItem = DataFormItem.CreateFromXml(item.ToXml())

        Assert.Equal(CSByte(-5), back.Values("OFFSET").Value)
    End Sub

    <Fact>
    Public Sub CollectionFieldXmlReadsBackThroughParse()
        ' The collection descriptor uses attribute serialization and three subfields. STREET has
        ' no DataType, while ISPRIMARY and SINCE are typed, so the typed values can only be
        ' rebuilt from this descriptor.
        Dim field As New FormField With {.FieldID = "ADDRESSES", .Item = New CollectionFieldDescriptor With {
            .Serialization = SerializationMode.Attribute, .Fields = {
                New FormField With {.FieldID = "STREET"},
                New FormField With {.FieldID = "ISPRIMARY", .DataType = FormFieldDataType.Boolean},
                New FormField With {.FieldID = "SINCE", .DataType = FormFieldDataType.Date}}}}
        Dim first As New DataFormItem()
        first.SetValue("STREET", "1 High St")
        first.SetValue("ISPRIMARY", True)
        first.SetValue("SINCE", New Date(2001, 2, 3))
        Dim second As New DataFormItem()
        second.SetValue("STREET", "9 Low Rd")
        second.SetValue("ISPRIMARY", False)
        second.SetValue("SINCE", New Date(2010, 11, 12))

        ' The same field descriptor drives both the write here and the Parse call on the next
        ' line. A different field list passed to Parse would not restore the Boolean and Date
        ' types.
        Dim xml = New DataFormItemArrayValue({first, second}).ToCollectionFieldXml(field)
        Dim rows = DataFormItemArrayValue.Parse(xml, {field}).Items

        ' Two rows in gives two rows out, in the same order: rows(0) must be the first item and
        ' rows(1) the second.
        Assert.Equal(2, rows.Length)
        Assert.Equal("1 High St", rows(0).Values("STREET").Value)
        Assert.Equal(True, rows(0).Values("ISPRIMARY").Value)
        Assert.Equal(New Date(2001, 2, 3), rows(0).Values("SINCE").Value)
        Assert.Equal("9 Low Rd", rows(1).Values("STREET").Value)
        Assert.Equal(False, rows(1).Values("ISPRIMARY").Value)
        Assert.Equal(New Date(2010, 11, 12), rows(1).Values("SINCE").Value)
    End Sub

    <Fact>
    Public Sub MalformedDataFormItemXmlIsRefused()
        ' The Values element is never closed, so the text is not well-formed XML. ThrowsAny also
        ' accepts exception types derived from InvalidOperationException.
        Assert.ThrowsAny(Of InvalidOperationException)(Function() DataFormItem.CreateFromXml("<DataFormItem xmlns=""bb_dorvetec_dataforms""><Values>"))
    End Sub

    <Fact>
    Public Sub SpecIsCreatedFromXmlWithSchemaValidation()
        ' The True argument turns on schema validation. SortMethod is read from its attribute into
        ' the SortMethodType enum.
        Dim spec = CodeTableSpec.CreateFromXML("<CodeTableSpec xmlns=""bb_dorvetec_codetable"" ID=""0b9d1e7c-3f2a-4d5b-8c6e-1a2b3c4d5e6f"" Name=""Phone type"" DBTablename=""PHONETYPECODE"" SortMethod=""UserDefined"" />", True)

        Assert.Equal("PHONETYPECODE", spec.DBTablename)
        Assert.Equal(SortMethodType.UserDefined, spec.SortMethod)
        ' CatalogType does not appear in the XML; it follows from the spec type being loaded.
        Assert.Equal(CatalogItemType.CodeTableSpec, spec.CatalogType)
    End Sub

    <Fact>
    Public Sub SpecNotMatchingItsSchemaIsRefusedOnlyWhenValidating()
        ' Colour is the one attribute the validating load rejects; the others are the same as in
        ' the accepted document above.
        Dim xml = "<CodeTableSpec xmlns=""bb_dorvetec_codetable"" ID=""0b9d1e7c-3f2a-4d5b-8c6e-1a2b3c4d5e6f"" Name=""Phone type"" DBTablename=""PHONETYPECODE"" Colour=""red"" />"

        ' ThrowsAny(Of Exception) accepts any exception type, so only the message text is pinned
        ' down here.
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() CodeTableSpec.CreateFromXML(xml, True))
        Assert.Contains("did not conform to the schema", ex.Message)
        ' With validation off, the same text loads and the known attributes are still read.
        Assert.Equal("PHONETYPECODE", CodeTableSpec.CreateFromXML(xml, False).DBTablename)
    End Sub

    <Fact>
    Public Sub TableSpecExtensionWithoutOptionalListsIsLoaded()
        ' The shared opening element has no closing tag. Each document below appends exactly one
        ' of the optional lists and then closes the element, so neither document holds both Fields
        ' and Triggers.
        Dim head = "<TableSpecExtension xmlns=""bb_dorvetec_table"" ID=""5d2c7a10-8e4b-4f3a-9c21-6b7e0f1a2d3c"" Name=""Notes"" Tablename=""USR_NOTES"">"
        Dim fieldsOnly = TableSpecExtension.CreateFromXML(head & "<Fields><TextField Name=""USR_NOTE"" Length=""100"" /></Fields></TableSpecExtension>", True)
        Dim triggerOnly = TableSpecExtension.CreateFromXML(head & "<Triggers><Trigger Name=""USR_NOTES_T""><CreateTriggerSQL>create trigger USR_NOTES_T</CreateTriggerSQL></Trigger></Triggers></TableSpecExtension>", True)

        ' Assert.Single fails unless Fields holds exactly one entry, so the list that is present
        ' is read while the absent Triggers list does not stop the load.
        Assert.Single(fieldsOnly.Fields)
        Assert.Equal("USR_NOTES_T", triggerOnly.Triggers(0).Name)
    End Sub

    <Fact>
    Public Sub KpiInstanceCloneWithoutParametersCopiesContextAndSites()
        Dim site As New DataFormItem()
        site.SetValue("SITEID", "North")
        ' The object initializer sets the context and flags, and SitesSelected is assigned next so
        ' it can wrap the site item.
        Dim kpi As New KpiInstance With {.ContextRecordID = "42", .UseTimePrecision = True, .SiteFilterEnabledForInstance = True}
        kpi.SitesSelected = New DataFormItemArrayValue({site})

        Dim copy = kpi.Clone()
        ' The original site is changed only after cloning. If Clone shared the same DataFormItem
        ' instead of holding its own, the copy would read South and the assertion below would
        ' fail.
        site.SetValue("SITEID", "South")

        Assert.Equal("42", copy.ContextRecordID)
        Assert.True(copy.UseTimePrecision)
        Assert.Equal("North", copy.SitesSelected.Items(0).Values("SITEID").Value)
    End Sub

    <Fact>
    Public Sub EqualTimeAndOffsetValuesAreFoundInAHashSet()
        ' HashSet lookup calls GetHashCode first and then Equals. The separately built instances
        ' below are found only when both methods are based on the wrapped values rather than on
        ' object identity.
        Dim values As New HashSet(Of Object) From {New TimeSpanValue(36000000000L), New DateTimeOffsetValue(New Date(2020, 5, 1, 10, 0, 0), 120)}

        Assert.True(values.Contains(New TimeSpanValue(36000000000L)))
        Assert.True(values.Contains(New DateTimeOffsetValue(New Date(2020, 5, 1, 10, 0, 0), 120)))
    End Sub
End Class
