Imports System.Configuration

Namespace Cylaza.Mediware.CAS.SqlDataLayer
    ''' <summary>
    ''' Where the data code gets its connection string: the "CAS" entry of web.config's
    ''' connectionStrings.
    ''' </summary>
    Public Class AppSettings
        Public ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("CAS").ConnectionString
            End Get
        End Property
    End Class
End Namespace
