''' <summary>
''' Declares an empty Web API controller with no actions of its own.
''' </summary>
Public Class ValuesController
    Inherits System.Web.Http.ApiController


End Class
