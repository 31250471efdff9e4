Namespace Servicio

    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol


    End Class

End Namespace
