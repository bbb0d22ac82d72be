''' <summary>
''' Checks a spec XML string by reading only its root element name and handing the whole string to
''' the spec type with that name. That type's CreateFromXML, mostly with validation switched on,
''' does the deserialization and any checks. The object it returns is discarded in every branch, so
''' the sub has no result. Success means no exception was raised. Failure arrives as whatever
''' exception the parser or the chosen type throws.
''' </summary>
Public Module ValidateSpec
    ''' <summary>
    ''' The sub returns normally only when the text parses and its root matches a listed name. It
    ''' also needs the matching type's CreateFromXML to finish without throwing.
    ''' </summary>
    Public Sub ValidateSpec(ByVal specXml As String)
        ' An empty string is rejected the same way as Nothing, with ArgumentNullException, before
        ' any parsing.
        If String.IsNullOrEmpty(specXml) Then
            Throw New ArgumentNullException("specXml", "Spec xml cannot be null")
        End If

        'Load document with just enough information to know which type deserialization to use.  
        'We will let the type's CreateFromXML function handle catching malformed documents
        Dim doc As New Xml.XmlDocument
        ' With no resolver, references to external DTDs or entities are not fetched while loading.
        doc.XmlResolver = Nothing
        ' Text that is not well-formed XML throws an XmlException here, before any spec type is
        ' chosen.
        doc.LoadXml(specXml)

        ' Name is the qualified name, including any prefix, and matching is case-sensitive; the
        ' namespace URI is not compared. For example, root "<TableSpec xmlns='...'>" reaches the
        ' TableSpec branch, while "<x:TableSpec>" falls to Case Else.
        Select Case doc.DocumentElement.Name
            Case "AddDataFormTemplateSpec"
                AddDataFormTemplateSpec.CreateFromXML(specXml, True)

            Case "CodeTableSpec"
                CodeTableSpec.CreateFromXML(specXml, True)

            Case "DataListSpec"
                DataListSpec.CreateFromXML(specXml, True)

            Case "EditDataFormTemplateSpec"
                EditDataFormTemplateSpec.CreateFromXML(specXml, True)

            Case "FunctionalAreaSpec"
                FunctionalAreaSpec.CreateFromXML(specXml, True)

            Case "PackageSpec"
                PackageSpec.CreateFromXML(specXml, True)

            Case "PageDefinitionSpec"
                PageDefinitionSpec.CreateFromXML(specXml, True)

            Case "QueryViewSpec"
                QueryViewSpec.CreateFromXml(specXml, True)

            Case "QueryViewSpecExtension"
                ' Only this branch passes the XML without the validation argument.
                QueryViewSpecExtension.CreateFromXml(specXml)

            Case "ReportSpec"
                ReportSpec.CreateFromXml(specXml, True)

            Case "SearchListSpec"
                SearchListSpec.CreateFromXML(specXml, True)

            Case "SimpleDataListSpec"
                SimpleDataListSpec.CreateFromXML(specXml, True)

            Case "SmartQuerySpec"
                SmartQuerySpec.CreateFromXml(specXml, True)

            Case "SQLFunctionSpec"
                SQLFunctionSpec.CreateFromXML(specXml, True)

            Case "SQLStoredProcedureSpec"
                SQLStoredProcedureSpec.CreateFromXML(specXml, True)

            Case "TableSpec"
                TableSpec.CreateFromXML(specXml, True)

            Case "TableSpecExtension"
                TableSpecExtension.CreateFromXML(specXml, True)

            Case "TaskSpec"
                TaskSpec.CreateFromXML(specXml, True)

            Case "TranslationFunctionSpec"
                TranslationFunctionSpec.CreateFromXML(specXml, True)

            Case "ViewDataFormTemplateSpec"
                ViewDataFormTemplateSpec.CreateFromXML(specXml, True)

            Case "BatchTypeSpec"
                BatchTypeSpec.CreateFromXML(specXml, True)

            Case "IDMapperSpec"
                IDMapperSpec.CreateFromXML(specXml, True)

            Case "RecordOperationSpec"
                RecordOperationSpec.CreateFromXML(specXml, True)

            Case "FlashDashSpec"
                FlashDashSpec.CreateFromXML(specXml, True)

            Case "MergeTaskSpec"
                MergeTaskSpec.CreateFromXml(specXml, True)

            Case "SmartFieldSpec"
                SmartFieldSpec.CreateFromXML(specXml, True)

            Case "GlobalChangeSpec"
                GlobalChangeSpec.CreateFromXML(specXml, True)

            Case "BatchTypeExtensionSpec"
                BatchTypeExtensionSpec.CreateFromXML(specXml, True)

            Case "MapEntitySpec"
                MapEntitySpec.CreateFromXml(specXml, True)

            Case "DataFormAddInSpec"
                DataFormAddInSpec.CreateFromXML(specXml, True)

            Case "WorkflowSpec"
                WorkflowSpec.CreateFromXml(specXml, True)

            Case "CustomUIModelMetadata"
                CustomUIModelMetadata.CreateFromXML(specXml, True)

            Case "CalendarSpec"
                CalendarSpec.CreateFromXml(specXml, True)

            Case "RelationshipMapSpec"
                RelationshipMapSpec.CreateFromXml(specXml, True)

            Case "UIWidgetSpec"
                UIWidgetSpec.CreateFromXml(specXml, True)

            Case "SQLViewSpec"
                SQLViewSpec.CreateFromXML(specXml, True)

            Case "TaskWizardSpec"
                TaskWizardSpec.CreateFromXML(specXml, True)

            Case "FeatureGroupSpec"
                FeatureGroupSpec.CreateFromXml(specXml, True)

            Case "BatchTypeAddInSpec"
                BatchTypeAddInSpec.CreateFromXML(specXml, True)

            ' Any root name not listed above, including a differently cased one, ends here with
            ' the name in the message.
            Case Else
                Throw New ArgumentOutOfRangeException("specXml", "Unexpected root element in spec document: " & doc.DocumentElement.Name)
        End Select
    End Sub


End Module
