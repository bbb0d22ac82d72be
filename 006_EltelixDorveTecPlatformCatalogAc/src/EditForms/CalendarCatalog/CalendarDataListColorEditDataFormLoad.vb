' Lets a workflow load CalendarDataListColorEditDataFormData for a record id and return it. The
' loading itself is delegated to the web API client. The class adds no input arguments of its own
' and keeps no state. Fixed catalog strings describe the form for the designer and toolbox.
#Region "Auto-generated Imports"

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Collections.Generic
Imports System.Globalization

#End Region

Namespace EditForms.CalendarCatalog

    ''' <summary>
    ''' an activity that loads a CalendarDataListColorEditDataFormData instance and returns it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"),
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CalendarDataListColorEditDataForm (Load)"),
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>
    Public NotInheritable Class CalendarDataListColorEditDataFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of CalendarDataListColorEditDataFormData)

        #Region "Auto-generated form properties"

        #End Region

        ''' <summary>
        ''' Forwards the provider and record id to the web API client's LoadData and returns that
        ''' object as is. Nothing is validated or changed here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CalendarDataListColorEditDataFormData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog.CalendarDataListColorEditDataForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' These three strings are the same as those in the matching save activity, so both
        ''' activities describe the same catalog form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Calendar Data List Color Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Allows users to change color choices used to render a specific calendar."
            End Get
        End Property

        ''' <summary>
        ''' The record type is "Calendar Catalog", not a calendar-color type. Keep it in step with
        ''' the save activity if it changes.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Calendar Catalog"
            End Get
        End Property

    End Class

End Namespace
