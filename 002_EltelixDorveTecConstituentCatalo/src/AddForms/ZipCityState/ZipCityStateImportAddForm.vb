Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ZipCityState
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ZipCityState

End Namespace
