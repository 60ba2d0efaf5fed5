Namespace MINETRA.CoreFoundation.Estuder.BusinessLayer
    ''' <summary>
    ''' The client configuration, stored as XML in the program's folder.
    ''' </summary>
    Public Class CLS_ClientConfiguration
        Private Shared ReadOnly sFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClientConfiguration.xml")

        Public Property ClientName As String

        ''' <summary>
        ''' The stored configuration; ClientName is Nothing when none is stored.
        ''' </summary>
        Public Function GetConfig() As CLS_ClientConfiguration
            Dim oConfig As New CLS_ClientConfiguration
            If File.Exists(sFile) Then oConfig.ClientName = XElement.Load(sFile).<ClientName>.Value
            Return oConfig
        End Function

        Public Sub SaveConfig()
            Dim xConfig = <ClientConfiguration><ClientName><%= Me.ClientName %></ClientName></ClientConfiguration>
            xConfig.Save(sFile)
        End Sub
    End Class
End Namespace
