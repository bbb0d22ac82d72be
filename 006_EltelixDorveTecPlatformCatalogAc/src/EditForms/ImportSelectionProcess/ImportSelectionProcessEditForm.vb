Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports vb = Microsoft.VisualBasic
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportSelectionProcess


Namespace EditForms.ImportSelectionProcess

End Namespace
