' Deserializes a page definition from XML and checks the rules that the XML schema alone does not
' enforce. The checks cover resource keys, section and tab IDs, tab nesting, parameter sections,
' data lists and actions. CreateFromXML optionally runs Validate, which walks the page header,
' summary section, explorer bar, navigation tree, docked sections, action groups and tabs in that
' order. Validate hands each part to private helpers, and ValidateAction and ValidateGroupAction
' call each other for grouped actions. Every rule throws an Exception on the first failure, so
' only one problem is reported per call. The lookup functions search the same section and tab
' hierarchy and return Nothing when no ID matches.
Imports System.Xml.Serialization
Imports System.Diagnostics
Imports System.Xml

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_pagedefinition", IsNullable:=False)> _
Partial Public NotInheritable Class PageDefinitionSpec
    Inherits CatalogBase

#Region "static"
    ''' <summary>
    ''' Built once when the type is first used and shared by every call. It is passed to
    ''' deserialization only on the validating path of CreateFromXML.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet(New String() {"PageDefinitionSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})

    ''' <summary>
    ''' With bValidate False the XML is only deserialized, so neither the schema set nor the rules
    ''' in Validate are applied. With True, the schema set is passed to deserialization first, and
    ''' Validate then runs on the resulting object. Any exception from either step reaches the
    ''' caller and no object is returned.
    ''' </summary>
    Public Shared Function CreateFromXML( _
            ByVal xml As String, bValidate As Boolean) As PageDefinitionSpec
        If bValidate = False Then
            Return Common.CreateFromXML(Of PageDefinitionSpec)(xml)
        Else
            Dim pageDef As PageDefinitionSpec = Common.CreateFromXML(Of PageDefinitionSpec)(xml, _schemaSet)
            ' Runs only after deserialization succeeds, so every rule below can assume a populated
            ' object graph.
            Validate(pageDef)
            Return pageDef
        End If
    End Function

    ''' <summary>
    ''' Checks run in a fixed order, and the first rule that fails throws, so a page with several
    ''' problems reports only the earliest one. The page header is required. Resource key checks all
    ''' depend on ResourceFile being present. Duplicate detection covers the summary and explorer
    ''' bar sections against tab sections, tab IDs across both tiers, and section IDs across all
    ''' tabs.
    ''' </summary>
    Public Shared Sub Validate(spec As PageDefinitionSpec)

        ' Guid.Empty means no expression data form is set. For example, if ExpressionDataFormID is
        ' X and one PageExpressionForm also has DataFormInstanceID X, the same form would be named
        ' twice, so this throws.
        If (spec.ExpressionDataFormID <> Guid.Empty AndAlso spec.PageExpressionForms IsNot Nothing) Then
            For Each form As PageExpressionForm In spec.PageExpressionForms
                If (form.DataFormInstanceID = spec.ExpressionDataFormID) Then
                    Throw New Exception(String.Format("The page expression form {0} is already specified via the ExpressionDataFormID attribute.", form.DataFormInstanceID))
                End If
            Next
        End If


        ' A missing PageHeader throws at once, which is why the ContextLinks loop below can read
        ' spec.PageHeader without a further null check.
        If (spec.PageHeader Is Nothing) Then
            Throw New Exception("The page definition must specify a PageHeader element.")
        ElseIf (Len(spec.PageHeader.Caption) > 0) Then
            ' A caption such as " =Fields!Name.Value" starts with "=" once trimmed and contains
            ' "FIELDS!" after ToUpper, so it is treated as an expression. That requires
            ' ExpressionDataFormID to be set. The CaptionResourceKey check in the ElseIf is
            ' reached only when Caption is non-empty and is not such an expression.
            If ((Trim(spec.PageHeader.Caption).StartsWith("=")) _
                    AndAlso (spec.PageHeader.Caption.ToUpper.Contains("FIELDS!")) _
                    AndAlso (spec.ExpressionDataFormID = Guid.Empty)) Then
                Throw New Exception("The PageHeader Caption contains an expresion '" + spec.PageHeader.Caption + "' which refers to Fields!, but there is no ExpressionDataFormID specified for the page.")
            ElseIf (Len(spec.PageHeader.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing) Then
                Throw New Exception("A resourcekey has been specified for the PageHeader element but the ResourceFile element has not been defined on the page.")
            End If
        End If

        If (spec.PageHeader.ContextLinks IsNot Nothing) Then
            For Each link As ContextLink In spec.PageHeader.ContextLinks
                ' Each context link is checked for two resource keys, one for its caption and one
                ' for its label. Either one is an error when the page defines no ResourceFile.
                If (Len(link.Caption.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing) Then
                    Throw New Exception("A resourcekey has been specified for the '" + link.Caption.Value + "' ContextLink element but the ResourceFile element has not been defined on the page.")
                ElseIf (Len(link.Caption.LabelResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing) Then
                    Throw New Exception("A resourcekey has been specified for the label of the '" + link.Caption.Value + "' ContextLink element but the ResourceFile element has not been defined on the page.")
                End If
            Next
        End If

        If (spec.SummarySection IsNot Nothing) Then
            If (spec.SummarySection.Actions IsNot Nothing) Then
                ' Every summary action must carry a LinkFieldID. For example, one action with an
                ' empty LinkFieldID among several valid ones still throws.
                For Each summaryAction As PageActionType In spec.SummarySection.Actions
                    If (String.IsNullOrEmpty(summaryAction.LinkFieldID)) Then
                        Throw New Exception("The summary section only allows link actions to be specified.")
                    End If
                Next
                ' The summary section goes through the general section rules here only when it has
                ' an Actions collection. This call also validates each of those actions with the
                ' summary section as their owner.
                ValidateSection(spec, Nothing, spec.SummarySection)
            End If

            ' Tab sections are compared with the summary section's ID. For a top-tier tab that has
            ' child tabs, only the child tabs' sections are scanned, because the ElseIf skips the
            ' parent's own Sections. ValidateTab later rejects a top-tier tab that has both
            ' collections.
            If (spec.Tabs IsNot Nothing) Then
                For Each tab1 As PageTab In spec.Tabs
                    If (tab1.Tabs IsNot Nothing) Then
                        For Each tab2 As PageTab In tab1.Tabs
                            If (tab2.Sections IsNot Nothing) Then
                                For Each dtlSection As SectionType In tab2.Sections
                                    If (dtlSection.ID = spec.SummarySection.ID) Then
                                        Throw New Exception(String.Format("Duplicate section ID.  The SummarySection ID {0} is the same as a section in tab {1}", dtlSection.ID, tab2.ID))
                                    End If
                                Next

                            End If
                        Next
                    ElseIf (tab1.Sections IsNot Nothing) Then
                        For Each dtlSection As SectionType In tab1.Sections
                            If (dtlSection.ID = spec.SummarySection.ID) Then
                                Throw New Exception(String.Format("Duplicate section ID.  The SummarySection ID {0} is the same as a section in tab {1}", dtlSection.ID, tab1.ID))
                            End If
                        Next
                    End If
                Next

            End If
            ' A UI widget summary section is checked for its parameter section here with no tab.
            ' The summary section may not define a parameter section at all.
            If (spec.SummarySection.ItemType = SectionType.PageSectionItemType.UIWidget) Then
                ValidateUIWidgetSection(spec, Nothing, spec.SummarySection)
            End If
        End If

        ' Uses the same two-tier scan as the summary check above, so an explorer bar section may
        ' not share its ID with any section on a tab.
        If (spec.ExplorerBarSection IsNot Nothing AndAlso spec.Tabs IsNot Nothing) Then
            For Each tab1 As PageTab In spec.Tabs
                If (tab1.Tabs IsNot Nothing) Then
                    For Each tab2 As PageTab In tab1.Tabs
                        If (tab2.Sections IsNot Nothing) Then
                            For Each dtlSection As SectionType In tab2.Sections
                                If (dtlSection.ID = spec.ExplorerBarSection.ID) Then
                                    Throw New Exception(String.Format("Duplicate section ID.  The ExplorerBarSection ID {0} is the same as a section in tab {1}", dtlSection.ID, tab2.ID))
                                End If
                            Next
                        End If
                    Next
                ElseIf (tab1.Sections IsNot Nothing) Then
                    For Each dtlSection As SectionType In tab1.Sections
                        If (dtlSection.ID = spec.ExplorerBarSection.ID) Then
                            Throw New Exception(String.Format("Duplicate section ID.  The ExplorerBarSection ID {0} is the same as a section in tab {1}", dtlSection.ID, tab1.ID))
                        End If
                    Next
                End If
            Next

        End If

        ' A Len of zero covers both a Nothing and an empty CaptionResourceKey. Only a non-empty
        ' key requires the ResourceFile element.
        If (spec.PageNavigationTree IsNot Nothing AndAlso Len(spec.PageNavigationTree.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing) Then
            Throw New Exception("A resourcekey has been specified for the PageNavigationTree element but the ResourceFile element has not been defined on the page.")
        End If


        ' Docked sections are validated with no tab. Within ValidateUIWidgetSection, a docked
        ' widget can therefore use only the summary or explorer bar section as its parameter
        ' section.
        If spec.DockedSections IsNot Nothing Then
            For Each dockedSection As DockedPageSection In spec.DockedSections
                If (Len(dockedSection.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing) Then
                    Throw New Exception("A resourcekey has been specified for the '" + dockedSection.Caption + "' docked page section but the ResourceFile element has not been defined on the page.")
                End If


                ValidateSection(spec, Nothing, dockedSection.Section)

            Next

        End If

        ' Action groups are page-level, so each of their actions is validated with no owning
        ' section and the page-level rules in ValidateAction apply.
        If (spec.PageActionGroups IsNot Nothing) Then

            For Each pageGroup As PageActionGroup In spec.PageActionGroups
                ValidateActionGroup(spec, pageGroup)
            Next
        End If

        ' One tabIDs list covers both tiers, so a child tab may not reuse any tab ID seen earlier,
        ' even one from another branch. One sectionIDs list is shared by every ValidateTab call,
        ' so section IDs must be unique across all tabs on the page.
        If spec.Tabs IsNot Nothing Then
            Dim sectionIDs As New List(Of Guid)
            Dim tabIDs As New List(Of Guid)
            For Each tab As PageTab In spec.Tabs
                If tabIDs.Contains(tab.ID) Then
                    Throw New Exception(String.Format("Duplicate tab ID: {0}.", tab.ID))
                Else
                    tabIDs.Add(tab.ID)
                End If
                ' The parent tab is validated as top-tier before its children are registered.
                ' Sections on the parent are added to sectionIDs ahead of those on its child tabs.
                ValidateTab(tab, spec, True, sectionIDs)
                If tab.Tabs IsNot Nothing Then
                    For Each childTab As PageTab In tab.Tabs
                        If tabIDs.Contains(childTab.ID) Then
                            Throw New Exception(String.Format("Duplicate tab ID: {0}.", childTab.ID))
                        Else
                            tabIDs.Add(childTab.ID)
                        End If
                        ' Child tabs are validated with isTopTierTab False, which rejects any
                        ' third tier of tabs.
                        ValidateTab(childTab, spec, False, sectionIDs)
                    Next
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Enforces the tab-shape rules and registers the tab's section IDs in the shared list. A
    ''' top-tier tab may hold either child tabs or sections. When it holds child tabs, it may not
    ''' set LayoutUrl, LayoutMode or DisplayZones. A second-tier tab may not hold tabs. Each of the
    ''' tab's sections is then checked with ValidateSection, and each display zone section must name
    ''' one of the tab's own sections.
    ''' </summary>
    Private Shared Sub ValidateTab(tab As PageTab, spec As PageDefinitionSpec, isTopTierTab As Boolean, sectionIDs As List(Of Guid))
        If isTopTierTab Then
            If Not (tab.Sections Is Nothing) AndAlso Not (tab.Tabs Is Nothing) Then
                Throw New Exception(String.Format("Either a tabs collection or a sections collection may be defined for a tab, but not both.  Tab {0} has both a tabs collection and a sections collection.", tab.ID))
            End If
            If (tab.Tabs IsNot Nothing) Then
                If Not (String.IsNullOrEmpty(tab.LayoutUrl)) Then
                    Throw New Exception(String.Format("A layoutUrl was specified for tab {0} which contains a collection of tabs.  A layoutUrl cannot be specified for a tab that contains a collection of tabs.", tab.ID))
                End If
                If (tab.LayoutMode <> LayoutModeType.None) Then
                    Throw New Exception(String.Format("A layoutMode was specified for tab {0} which contains a collection of tabs.  A layoutMode cannot be specified for a tab that contains a collection of tabs.", tab.ID))
                End If
                If (tab.DisplayZones IsNot Nothing) Then
                    Throw New Exception(String.Format("DisplayZones were specified for tab {0} which contains a collection of tabs.  DisplayZones cannot be specified for a tab that contains a collection of tabs.", tab.ID))
                End If
            End If
        ElseIf tab.Tabs IsNot Nothing Then
            Throw New Exception(String.Format("Only two tiers of tabs may be defined.  Tab {0} is a second tier tab and may not have a tabs collection.", tab.ID))
        End If

        If Len(tab.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing Then
            Throw New Exception("A resourcekey has been specified for the '" + tab.Caption + "' tab but the ResourceFile element has not been defined on the page.")
        End If

        If tab.Sections IsNot Nothing Then
            For Each dtlSection As SectionType In tab.Sections
                ' The shared sectionIDs list makes this a page-wide uniqueness check. For example,
                ' tab A section S followed by tab B section S throws here.
                If sectionIDs.Contains(dtlSection.ID) Then
                    Throw New Exception(String.Format("Duplicate section ID: {0}.", dtlSection.ID))
                Else
                    sectionIDs.Add(dtlSection.ID)
                End If

                ' The tab is passed so that UI widget sections can resolve a parameter section
                ' among sections on the same tab.
                ValidateSection(spec, tab, dtlSection)

            Next

        End If

        ' LayoutUrl and LayoutMode exclude each other, and LayoutModeType.None counts as not set.
        If Not (String.IsNullOrEmpty(tab.LayoutUrl)) AndAlso tab.LayoutMode <> LayoutModeType.None Then
            Throw New Exception("The '" + tab.ID.ToString + "' tab specified both LayoutUrl and LayoutMode.  Use of LayoutMode is not allowed when LayoutUrl is defined.")
        End If

        If tab.DisplayZones IsNot Nothing Then
            For Each displayZone As PageDisplayZoneType In tab.DisplayZones
                For Each zoneSec As PageDisplayZoneSectionType In displayZone.Sections
                    Dim bSectionFound As Boolean = False
                    ' Each zone section ID must be found in the tab's own Sections by a linear
                    ' search. A match stops the search early, and a missing match throws.
                    For Each dtlSection As SectionType In tab.Sections
                        If dtlSection.ID = zoneSec.ID Then
                            bSectionFound = True
                            Exit For
                        End If
                    Next
                    If bSectionFound = False Then Throw New Exception("A section '" + zoneSec.ID.ToString + "' was specified for a display zone but it is not defined for the tab.'")
                Next
            Next

        End If


    End Sub

    ''' <summary>
    ''' When an action group renders on a tab, the target tab must exist on the page. A top-tier tab
    ''' with child tabs cannot be the target, but a second-tier tab can. Every action in the group
    ''' is then validated as a page-level action, with no section.
    ''' </summary>
    Private Shared Sub ValidateActionGroup(spec As PageDefinitionSpec, group As PageActionGroup)

        If (group.RenderLocationType = PageActionGroupRenderLocationType.Tab) Then
            ' The render location item is cast directly to the tab type because RenderLocationType
            ' says it is a tab. An item of another type would raise an InvalidCastException here.
            Dim renderLoc As PageActionGroupRenderLocationTab = DirectCast(group.RenderLocation.Item, PageActionGroupRenderLocationTab)
            Dim bFoundTab As Boolean = False
            If (spec.Tabs IsNot Nothing) Then

                ' Each top-tier ID is compared first. A match on a tab that has children throws,
                ' and a match on a plain tab ends the search. On a non-matching top-tier tab, its
                ' children are searched next. The outer loop exits once a child matches.
                For Each topTier As PageTab In spec.Tabs
                    If (topTier.ID = renderLoc.ID) Then
                        If (topTier.Tabs IsNot Nothing) Then
                            Throw New Exception("The action group '" + group.Caption + "' specified a tab that contains a collection of tabs as a render location.  Tabs that contain a collection of tabs cannot be used for rendering an action group.")
                        End If
                        bFoundTab = True
                        Exit For

                    ElseIf (topTier.Tabs IsNot Nothing) Then
                        For Each secondTier As PageTab In topTier.Tabs
                            If (secondTier.ID = renderLoc.ID) Then
                                bFoundTab = True
                                Exit For
                            End If

                        Next
                        If (bFoundTab = True) Then Exit For
                    End If
                Next
            End If
            ' The flag stays False when the page has no tabs or no tier matches the ID, so both
            ' cases raise the same missing-tab error.
            If (bFoundTab = False) Then
                Throw New Exception("The action group '" + group.Caption + "' specified a render location for a tab that does not exist on the page.")
            End If
        End If

        If (Not group.Actions Is Nothing) Then
            For Each act As PageActionType In group.Actions
                ValidateAction(spec, act, Nothing)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks the section's resource key and then applies the rules for its item type. Data lists
    ''' get their own rules, report sections may not define a SectionContext, and UI widgets have
    ''' their parameter section checked. Other item types have no type-specific checks here. Every
    ''' action on the section is then validated with this section as its owner.
    ''' </summary>
    Private Shared Sub ValidateSection(spec As PageDefinitionSpec, tab As PageTab, section As SectionType)
        If Len(section.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing Then
            Throw New Exception("A resourcekey has been specified for the '" + section.Caption + "' section but the ResourceFile element has not been defined on the page.")
        End If

        Select Case (section.ItemType)
            Case SectionType.PageSectionItemType.DataList
                ValidateDataListSection(DirectCast(section.Item, DataListSectionType))
            Case SectionType.PageSectionItemType.Report
                If (Not section.SectionContext Is Nothing) Then
                    Throw New Exception("Section '" + section.Caption + "' defines a SectionContext but this element is not valid for report sections.")
                End If
            Case SectionType.PageSectionItemType.UIWidget
                ValidateUIWidgetSection(spec, tab, section)

        End Select
        If (Not section.Actions Is Nothing) Then
            For Each pgAction As PageActionType In section.Actions
                ValidateAction(spec, pgAction, section)
            Next
        End If
    End Sub

    ''' <summary>
    ''' A parameter section is optional, but when one is defined, this section may not be the
    ''' summary or explorer bar section. The referenced section must be a UI widget in one of three
    ''' places: the summary section, the explorer bar section, or a section on the same tab. When
    ''' the match is on the same tab, that section may not itself define a parameter section. The
    ''' summary and explorer bar IDs are checked before the tab's sections.
    ''' </summary>
    Private Shared Sub ValidateUIWidgetSection(spec As PageDefinitionSpec, tab As PageTab, section As SectionType)
        Dim uiWidget As UIWidgetSection = DirectCast(section.Item, UIWidgetSection)
        Dim paramSectionsID As ParameterSection = uiWidget.ParameterSection
        ' Defaults to False, so an ID that matches nothing on the page leaves it False and
        ' triggers the error below.
        Dim validParamSectIDs As Boolean
        If paramSectionsID IsNot Nothing Then
            ' Reference comparison with Is identifies the summary and explorer bar sections as the
            ' same objects, not just objects with an equal ID.
            If section Is spec.SummarySection Then
                Throw New Exception("A summary section cannot have a parameter section defined.")
            End If
            If section Is spec.ExplorerBarSection Then
                Throw New Exception("An explorer bar section cannot have a parameter section defined.")
            End If
            'Check to see if the paramSectionID matches either the SummarySection, ExplorerBarSection OR a section on the tab
            If spec.SummarySection IsNot Nothing AndAlso spec.SummarySection.ID = paramSectionsID.ID Then
                validParamSectIDs = spec.SummarySection.ItemType = SectionType.PageSectionItemType.UIWidget
            ElseIf spec.ExplorerBarSection IsNot Nothing AndAlso spec.ExplorerBarSection.ID = paramSectionsID.ID Then
                validParamSectIDs = spec.ExplorerBarSection.ItemType = SectionType.PageSectionItemType.UIWidget
            Else
                ' With no tab, as for the summary or a docked section, only the summary and
                ' explorer bar branches above can make the reference valid.
                If tab IsNot Nothing Then
                    ' For a tab with child tabs, sections on every child tab count as the same
                    ' tab. The first section whose ID matches decides the result, and the outer
                    ' loop stops once foundParamSection is set.
                    If tab.Tabs IsNot Nothing Then
                        Dim foundParamSection As Boolean = False
                        For Each childTab As PageTab In tab.Tabs
                            If childTab.Sections IsNot Nothing Then
                                For Each dtlSection As SectionType In childTab.Sections
                                    If dtlSection.ID = paramSectionsID.ID Then
                                        ' TryCast returns Nothing for a non-widget item, which
                                        ' makes the reference invalid. A widget is valid only if
                                        ' it has no parameter section of its own, which stops
                                        ' parameter sections from being chained.
                                        Dim paramSection As UIWidgetSection = TryCast(dtlSection.Item, UIWidgetSection)

                                        If paramSection Is Nothing Then
                                            validParamSectIDs = False
                                        Else
                                            validParamSectIDs = (paramSection.ParameterSection Is Nothing)
                                        End If
                                        ' The ItemType must also be UIWidget. For example, a
                                        ' matching section whose item is a widget but whose
                                        ' ItemType says otherwise is still rejected.
                                        validParamSectIDs = validParamSectIDs AndAlso dtlSection.ItemType = SectionType.PageSectionItemType.UIWidget
                                        foundParamSection = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If foundParamSection Then Exit For
                        Next
                    ElseIf tab.Sections IsNot Nothing Then
                        ' A tab without child tabs is searched directly, and the same two
                        ' conditions apply to the first section whose ID matches.
                        For Each dtlSection As SectionType In tab.Sections
                            If dtlSection.ID = paramSectionsID.ID Then
                                Dim paramSection As UIWidgetSection = TryCast(dtlSection.Item, UIWidgetSection)
                                If paramSection Is Nothing Then
                                    validParamSectIDs = False
                                Else
                                    validParamSectIDs = (paramSection.ParameterSection Is Nothing)
                                End If
                                validParamSectIDs = validParamSectIDs AndAlso dtlSection.ItemType = SectionType.PageSectionItemType.UIWidget
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
            If Not validParamSectIDs Then
                Throw New Exception("Section '" + section.Caption + "' defines an invalid parameter section.  The parameter section must be a UI widget section that itself does not define a parameter section and must either be the page's summary section, explorer bar section, or a section on the same tab.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies data list rules. The detail form's ViewDataFormID may not refer to FormFields!,
    ''' matched without regard to case through ToUpper. A grouped view may mark at most one group as
    ''' Default. A repeater view may not dock its detail form to the right. Every legend expression
    ''' must set some formatting.
    ''' </summary>
    Private Shared Sub ValidateDataListSection(dataListSection As DataListSectionType)
        Dim detailForm As DetailViewForm = dataListSection.DetailForm
        If detailForm IsNot Nothing AndAlso detailForm.ViewDataFormID.ToUpper.Contains("FORMFIELDS!") Then
            Throw New Exception("The ViewDataFormID attribute for the datalist contains an expresion '" + detailForm.ViewDataFormID + "' which refers to FormFields!, but the FormFields property is not valid in this context.")
        End If

        Select Case (dataListSection.RenderType)
            Case DataListSectionType.DataListRenderType.GroupedView
                ' RenderType is taken to describe RenderStyle.Item, so the item is cast directly
                ' to the grouped view style.
                Dim groupViewRenderStyle As GroupedViewDataListRenderStyle = DirectCast(dataListSection.RenderStyle.Item, GroupedViewDataListRenderStyle)
                Dim defaultGroupFound As Boolean
                If Not groupViewRenderStyle.Groups Is Nothing Then
                    For Each listGroup As DataListGroupType In groupViewRenderStyle.Groups
                        ' For example, with groups marked Default True, False, True, the first
                        ' sets the flag and the third throws. Groups marked False never affect the
                        ' flag.
                        If (listGroup.Default And defaultGroupFound) Then
                            Throw New Exception("The Default attribute can only be applied to one field in the group.")
                        ElseIf listGroup.Default Then
                            defaultGroupFound = True
                        End If
                    Next
                End If
            Case DataListSectionType.DataListRenderType.RepeaterView
                If (Not detailForm Is Nothing AndAlso detailForm.DockStyle = DataListDetailDockStyle.Right) Then
                    Throw New Exception("The DockStyle attribute is not valid for RepeaterView datalists.")
                End If

        End Select

        Dim dataListLegend As Legend = dataListSection.Legend
        If Not dataListLegend Is Nothing Then
            For Each legendExp As LegendExpression In dataListLegend.LegendExpressionList
                ' An expression counts as formatted if it has a non-empty ForeColor, Bold,
                ' Italics, or a DisplayStyle other than None. Only an expression with none of
                ' these throws.
                If Len(legendExp.ForeColor) = 0 AndAlso legendExp.Bold = False AndAlso legendExp.Italics = False AndAlso legendExp.DisplayStyle = LegendDisplayStyle.None Then
                    Throw New Exception(String.Format("The LegendExpression element with ID '{0}' must have at least one of the three formatting attributes specified (ForeColor, Bold, Italics, DisplayStyle).", legendExp.ID.ToString))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' A Nothing section means a page-level action, such as one in a page action group. A
    ''' non-Nothing section means the action belongs to that section. ActionGroup items are handed
    ''' to ValidateGroupAction, which calls back here for each inner action. All other actions go
    ''' through the placement rules for page level and section level, then the context, record
    ''' operation, refresh target, default value and resource key rules.
    ''' </summary>
    Private Shared Sub ValidateAction(spec As PageDefinitionSpec, action As PageActionType, section As SectionType)
        Dim itemType As ActionItemType

        ' The action's own Validate runs before any page-level rule, and ActionItemType is read
        ' only after it returns.
        action.Validate()
        itemType = action.ActionItemType
        If (itemType = ActionItemType.ActionGroup) Then
            If section Is Nothing Then
                Throw New Exception("The '" + action.Caption + "' action is defined as an ActionGroup but this is a page level action.  ActionGroups are only valid for section actions.")
            End If

            ValidateGroupAction(spec, action, section)
        Else
            ' LinkFieldID is allowed only on actions owned by a section of type DataForm, Report,
            ' DataList, UIWidget or ListBuilder. For example, a page-level action or an action on
            ' a CustomComponent section that sets it throws.
            If (Len(action.LinkFieldID) > 0) Then
                If section Is Nothing OrElse (section.ItemType <> SectionType.PageSectionItemType.DataForm _
                    AndAlso section.ItemType <> SectionType.PageSectionItemType.Report _
                    AndAlso section.ItemType <> SectionType.PageSectionItemType.DataList _
                    AndAlso section.ItemType <> SectionType.PageSectionItemType.UIWidget _
                    AndAlso section.ItemType <> SectionType.PageSectionItemType.ListBuilder) Then
                    Throw New Exception("The '" + action.Caption + "' action has the LinkFieldID attribute set but this attribute is only valid for actions on DataForm, Report, Datalist, UIWidget, and ListBuilder sections.")
                End If
            End If

            Dim defaultValues As FormFieldDefaultValueType()
            Dim refreshSections As RefreshOtherSections
            Dim showReportDesc As ShowReportActionDescriptor
            Dim reportParamVal As ParameterValueDescriptor

            ' Page-level actions have no section to draw on. Section-field contexts, section-only
            ' post-action events and section-only action types are therefore all rejected here.
            If section Is Nothing Then
                If Not action.ActionContext Is Nothing AndAlso action.ActionContext.ContextType = ActionContext.ActionContextType.SectionField Then
                    Throw New Exception("The context of the '" + action.Caption + "' action refers to a section field but this is a page level action.")
                End If

                If Not action.PostActionEvent Is Nothing Then
                    If action.PostActionEventType = PostActionEvent.PostActionEventType.RefreshSection Then
                        Throw New Exception("The PostActionEvent of the '" + action.Caption + "' specified the RefreshSection event but this event type is only valid for section actions.")
                    ElseIf action.PostActionEvent.EventType = PostActionEvent.PostActionEventType.CustomSectionMethod Then
                        Throw New Exception("The PostActionEvent of the '" + action.Caption + "' specified the CustomSectionMethod event but this event type is only valid for actions on custom sections.")
                    ElseIf action.PostActionEvent.EventType = PostActionEvent.PostActionEventType.SectionModelAction Then
                        Throw New Exception("The PostActionEvent of the '" + action.Caption + "' specified the SectionModelAction event but this event type is only valid for actions on custom UI model sections and data form sections.")
                    End If
                End If

                ' A ShowReport action at page level may still pass parameters, but none of them
                ' may take its value from a section field.
                If itemType = ActionItemType.ShowReport Then
                    showReportDesc = DirectCast(action.Item, ShowReportActionDescriptor)
                    If Not showReportDesc.ParameterValues Is Nothing Then
                        For Each reportParamVal In showReportDesc.ParameterValues
                            If (reportParamVal.Value.ContextType = ParameterValueContext.ParameterValueContextType.SectionField) Then
                                Throw New Exception("The parameter value of the '" + action.Caption + "' action refers to a section field but this is a page level action.")
                            End If
                        Next
                    End If
                ElseIf itemType = ActionItemType.ExecuteCustomSectionMethod Then
                    Throw New Exception("The '" + action.Caption + "' action is defined as an ExecuteCustomSectionMethod action, but this is a page level action.  ExecuteCustomSectionMethod actions are only valid for custom sections.")
                ElseIf itemType = ActionItemType.InvokeSectionModelAction Then
                    Throw New Exception("The '" + action.Caption + "' action is defined as an InvokeSectionModelAction action, but this is a page level action.  ExecuteSectionModelAction actions are only valid for custom UI model sections and data form sections.")
                End If
            Else
                ' Two separate section rules apply here. Any section that is not a
                ' CustomComponent may not use ExecuteCustomSectionMethod, as an action or as a
                ' post action event. Any section that is not CustomUIModel or DataForm may
                ' not use the section model action or event.
                If section.ItemType <> SectionType.PageSectionItemType.CustomComponent Then
                    If itemType = ActionItemType.ExecuteCustomSectionMethod Then
                        Throw New Exception("The '" + action.Caption + "' action is defined as an ExecuteCustomSectionMethod action, but this action type is only valid for custom sections.")
                    ElseIf action.PostActionEventType = PostActionEvent.PostActionEventType.CustomSectionMethod Then
                        Throw New Exception("The PostActionEvent of the '" + action.Caption + "' specified the CustomSectionMethod event but this event type is only valid for actions on custom sections.")
                    End If


                End If
                ' This is the second rule from the comment above, applied whether or not the first
                ' one matched. A DataForm section passes this rule but is still subject to the
                ' CustomComponent rule.
                If section.ItemType <> SectionType.PageSectionItemType.CustomUIModel AndAlso section.ItemType <> SectionType.PageSectionItemType.DataForm Then
                    If itemType = ActionItemType.InvokeSectionModelAction Then
                        Throw New Exception("The '" + action.Caption + "' action is defined as an InvokeSectionModelAction action, but this action type is only valid for custom UI model sections and data form sections.")
                    ElseIf action.PostActionEventType = PostActionEvent.PostActionEventType.SectionModelAction Then
                        Throw New Exception("The PostActionEvent of the '" + action.Caption + "' specified the SectionModelAction event but this event type is only valid for custom UI model sections and data form sections.")
                    End If
                End If
            End If

            ' An IDMapper whose source ID comes from the context ID needs a context. A ContextType
            ' of None with such a mapper is therefore inconsistent.
            If Not action.ActionContext Is Nothing AndAlso Not action.ActionContext.IDMapperDescriptor Is Nothing AndAlso action.ActionContext.IDMapperDescriptor.SourceIDValueSource = IDMapperSourceIDValueSource.ContextID AndAlso action.ActionContext.ContextType = ActionContext.ActionContextType.None Then
                Throw New Exception("The context of the '" + action.Caption + "' action refers to an IDMapper that requires a context ID, but no context is specified.")
            End If

            ' A present ActionContext must carry at least one of an item or an IDMapper
            ' descriptor. An empty context element throws.
            If Not action.ActionContext Is Nothing AndAlso (action.ActionContext.Item Is Nothing AndAlso action.ActionContext.IDMapperDescriptor Is Nothing) Then
                Throw New Exception("The context of the '" + action.Caption + "' action is present, but neither a context item nor an IDMapper are specified.")
            End If

            ' AllowsMultiSelect is limited to record operations owned by DataList or ListBuilder
            ' sections. A prompt resource key inside it also needs the ResourceFile element.
            If (itemType = ActionItemType.ExecuteRecordOperation) Then
                Dim execRecOpDesc As ExecuteRecordOperationActionDescriptor = DirectCast(action.Item, ExecuteRecordOperationActionDescriptor)
                If execRecOpDesc.AllowsMultiSelect IsNot Nothing Then
                    'The AllowsMultiSelect element is only valid for record operations on datalist and list builder sections
                    If section Is Nothing OrElse (section.ItemType <> SectionType.PageSectionItemType.DataList AndAlso section.ItemType <> SectionType.PageSectionItemType.ListBuilder) Then
                        Throw New Exception("The AllowsMultiSelect element is only valid for record operations on a datalist section.")
                    ElseIf execRecOpDesc.AllowsMultiSelect.Prompt IsNot Nothing AndAlso Len(execRecOpDesc.AllowsMultiSelect.Prompt.PromptResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing Then
                        Throw New Exception("A resourcekey has been specified for the '" + action.Caption + "' action but the ResourceFile element has not been defined on the page.")
                    End If
                End If
                execRecOpDesc = Nothing
            End If


            ' TryCast leaves refreshSections as Nothing for any other action item, so only
            ' RefreshOtherSections actions enter the loop.
            refreshSections = TryCast(action.Item, RefreshOtherSections)
            If (Not refreshSections Is Nothing) Then
                ' Each listed ID is resolved through GetSectionByID, so the target may be the
                ' summary, explorer bar, any tab section or any docked section, regardless of
                ' where the action sits.
                For Each sectionGuid As Guid In refreshSections.Sections
                    If (spec.GetSectionByID(sectionGuid) Is Nothing) Then
                        Throw New Exception("The '" + action.Caption + "' action includes SectionID '" + sectionGuid.ToString + "' in the RefreshOtherSections list but a section with that ID has not been defined on the page.")
                    End If
                Next
            End If

            ' Default values are checked only for page-level misuse, and the section is passed so
            ' the helper can tell the two cases apart.
            defaultValues = action.FormDefaultValues
            If (Not defaultValues Is Nothing) Then
                ValidateFieldDefaultsForAction(action, section, defaultValues)
            End If

            If Len(action.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing Then
                Throw New Exception("A resourcekey has been specified for the '" + action.Caption + "' action but the ResourceFile element has not been defined on the page.")
            End If
            ' A ShowReport action carries a second caption resource key on its descriptor. That
            ' key needs the ResourceFile element just like the action's own key.
            If spec.ResourceFile Is Nothing AndAlso itemType = ActionItemType.ShowReport Then
                showReportDesc = DirectCast(action.Item, ShowReportActionDescriptor)
                If Len(showReportDesc.CaptionResourceKey) > 0 Then
                    Throw New Exception("A resourcekey has been specified for the '" + action.Caption + "' action but the ResourceFile element has not been defined on the page.")
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Rejects section-field default contexts when the action has no section. For actions owned by
    ''' a section the loop runs but checks nothing.
    ''' </summary>
    Private Shared Sub ValidateFieldDefaultsForAction(action As PageActionType, section As SectionType, defaultValues As FormFieldDefaultValueType())
        For Each formFieldDefaultValue As FormFieldDefaultValueType In defaultValues
            If section Is Nothing Then
                If formFieldDefaultValue.Value.ContextType = FormFieldDefaultValueContext.FormFieldDefaultValueContextType.SectionField Then
                    Throw New Exception("The default value context of the '" + action.Caption + "' action refers to a section field but this is a page level action.")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs only for actions whose item type is ActionGroup. Groups cannot be nested, so the
    ''' recursion through ValidateAction is at most one level deep. Inner actions are validated with
    ''' the same owning section as the group.
    ''' </summary>
    Private Shared Sub ValidateGroupAction(spec As PageDefinitionSpec, groupAction As PageActionType, section As SectionType)
        Dim groupDesc As ActionGroup

        groupDesc = TryCast(groupAction.Item, ActionGroup)
        If (groupDesc Is Nothing) Then
            Throw New System.ArgumentException("The action specified must be an ActionGroup", "action")
        End If

        ' The group itself cannot link to a field, though its inner actions are still checked for
        ' LinkFieldID by ValidateAction.
        If (Len(groupAction.LinkFieldID) > 0) Then
            Throw New Exception("The '" + groupAction.Caption + "' action has the LinkFieldID attribute set but this attribute is not valid for an ActionGroup.")
        End If

        If Len(groupAction.CaptionResourceKey) > 0 AndAlso spec.ResourceFile Is Nothing Then
            Throw New Exception("A resourcekey has been specified for the '" + groupAction.Caption + "' action but the ResourceFile element has not been defined on the page.")
        End If


        ' Any inner action that is itself a group throws. The message names the outer group's
        ' caption, not the inner action's.
        For Each pgAction As PageActionType In groupDesc.Actions
            If (pgAction.ActionItemType = ActionItemType.ActionGroup) Then
                Throw New Exception(String.Format("Action {0} is already defined as part of an action group.  Action groups cannot be nested.", groupAction.Caption))
            Else
                ValidateAction(spec, pgAction, section)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Searches in a fixed order: the summary section, then the explorer bar section, then each tab
    ''' through PageTab.GetSectionByID, then each docked section's inner Section. The first match
    ''' wins. Nothing is returned when no section has the ID, which RefreshOtherSections validation
    ''' treats as an error.
    ''' </summary>
    Public Function GetSectionByID(sectionID As Guid) As SectionType
        Dim section As SectionType
        Dim tab As PageTab
        Dim dockedSection As DockedPageSection

        If (Not SummarySection Is Nothing AndAlso SummarySection.ID = sectionID) Then
            Return SummarySection
        End If
        If (Not ExplorerBarSection Is Nothing AndAlso ExplorerBarSection.ID = sectionID) Then
            Return ExplorerBarSection
        End If
        If (Not Me.Tabs Is Nothing) Then
            For Each tab In Me.Tabs
                section = tab.GetSectionByID(sectionID)
                If Not section Is Nothing Then Return section
            Next
        End If

        If Not DockedSections Is Nothing Then
            For Each dockedSection In DockedSections
                If dockedSection.Section.ID = sectionID Then
                    Return dockedSection.Section
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Searches depth-first over both tab tiers. A top-tier tab is compared before its children,
    ''' and the search moves to the next top-tier tab only after those children. The first tab with
    ''' the ID is returned, or Nothing when none matches.
    ''' </summary>
    Public Function GetTabByID(tabID As Guid) As PageTab
        Dim tab As PageTab
        Dim childTab As PageTab


        If (Not Me.Tabs Is Nothing) Then
            For Each tab In Me.Tabs
                If (tab.ID = tabID) Then
                    Return tab
                End If
                If (tab.Tabs IsNot Nothing) Then
                    For Each childTab In tab.Tabs
                        If (childTab.ID = tabID) Then
                            Return childTab
                        End If
                    Next
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Linear search over the page action groups. Returns the first group with the ID, or Nothing
    ''' when the page has no groups or none matches.
    ''' </summary>
    Public Function GetActionGroupByID(actionGroupID As Guid) As PageActionGroup
        Dim group As PageActionGroup

        If PageActionGroups IsNot Nothing Then
            For Each group In PageActionGroups
                If (group.ID = actionGroupID) Then
                    Return group
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches the docked wrapper's own ID. GetDockedPageSectionBySectionID matches the ID of the
    ''' inner Section instead.
    ''' </summary>
    Public Function GetDockedPageSectionByID(dockedSectionID As Guid) As DockedPageSection
        Dim dockedSection As DockedPageSection

        If Not Me.DockedSections Is Nothing Then
            For Each dockedSection In Me.DockedSections
                If dockedSection.ID = dockedSectionID Then
                    Return dockedSection
                End If
            Next
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Looks up a docked wrapper by the ID of the section it contains. For example, this finds the
    ''' wrapper for a section ID that GetSectionByID would return from the docked list.
    ''' </summary>
    Public Function GetDockedPageSectionBySectionID(sectionID As Guid) As DockedPageSection
        Dim dockedSection As DockedPageSection

        If Not Me.DockedSections Is Nothing Then
            For Each dockedSection In Me.DockedSections
                If dockedSection.Section.ID = sectionID Then
                    Return dockedSection
                End If
            Next
        End If

        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' XmlIgnore keeps this computed value out of the serialized XML. Len treats a Nothing override
    ''' the same as an empty string, so both give False.
    ''' </summary>
    <XmlIgnore()>
    Public Overrides ReadOnly Property HasNameUIOverride As Boolean
        Get
            Return (Len(Me.NameUIOverride) > 0)
        End Get
    End Property

    ''' <summary>
    ''' Falls back to Name when NameUIOverride is Nothing or empty, and otherwise returns the
    ''' override unchanged.
    ''' </summary>
    <XmlIgnore()>
    Public Overrides ReadOnly Property UIName As String
        Get
            If Len(Me.NameUIOverride) = 0 Then
                Return Me.Name
            End If
            Return Me.NameUIOverride
        End Get

    End Property

    ''' <summary>
    ''' Its presence decides every resource key rule in the validation. When it is Nothing, any
    ''' non-empty CaptionResourceKey, LabelResourceKey or PromptResourceKey on the page makes
    ''' Validate throw.
    ''' </summary>
    Public ResourceFile As ComponentIdentifier

    Public PageNavigationTree As PageNavigationTree

    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public DockedSections() As DockedPageSection

    Public PageHeader As PageHeader

    ''' <summary>
    ''' Compared with tab sections for duplicate IDs. It may serve as a parameter section for UI
    ''' widgets, but it may not define one itself.
    ''' </summary>
    Public SummarySection As SectionType

    Public ExplorerBarSection As SectionType

    ''' <summary>
    ''' Holds at most two tiers. Each entry holds either child tabs or sections, never both, and tab
    ''' IDs must be unique across both tiers.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Tab", IsNullable:=False)>
    Public Tabs() As PageTab

    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public PageActionGroups() As PageActionGroup


    Public HelpKey As String


    Public AlterExistingPages As AlterExistingPagesDescriptor

    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
    Public PageExpressionForms() As PageExpressionForm

    ''' <summary>
    ''' Guid.Empty means no expression data form. Caption expressions that refer to Fields! need a
    ''' non-empty value, and no PageExpressionForm may repeat it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ExpressionDataFormID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ContextRecordType As String

    ''' <summary>
    ''' XmlSerializer omits an attribute whose value equals its DefaultValue. These flags therefore
    ''' appear in the XML only when they differ from the defaults set here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(False)> _
    Public AllowNonExistentFeatures As Boolean = False

    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public AutoGenerateKpiActions As Boolean = False

    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
    Public IsCustomizable As Boolean = True

    ''' <summary>
    ''' Kept as a string rather than a Boolean, so the serialized attribute holds whatever text is
    ''' assigned. It is omitted from the XML while it equals "false".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("false")>
    Public HideExplorerBar As String = "false"

    ''' <summary>
    ''' Name to use for UI when the UI should not use the value returned by 
    ''' the Name property.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), System.ComponentModel.DefaultValueAttribute("")>
    Public NameUIOverride As String = ""

End Class
