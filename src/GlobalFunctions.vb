' Builds the path of the machine-wide data folder: the common application data folder, then
' company name, then product name, with characters not allowed in file names removed from each
' name. A private helper also builds SQL Server connection strings.
Imports RenleTro.Utility

Module GlobalFunctions
    Friend Function GetDataFolder() As String
        ' The Static local keeps the path after the first call, so later calls return the same
        ' string without recomputing it.
        Static dir As String = Nothing
        If dir Is Nothing Then
            dir = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            dir = IO.Path.Combine(dir, GlobalFunctions.RemoveInvalidFileNameChars(My.Application.Info.CompanyName))
            dir = IO.Path.Combine(dir, GlobalFunctions.RemoveInvalidFileNameChars(My.Application.Info.ProductName))
        End If
        Return dir
    End Function

    Public Function RemoveInvalidFileNameChars(inputString As String) As String
        Return ReplaceInvalidFileNameChars(inputString, String.Empty)
    End Function

    Public Function ReplaceInvalidFileNameChars(inputString As String, replacement As String) As String
        ' Folds over every invalid character, replacing each one in turn; for example "A/B" with
        ' an empty replacement becomes "AB".
        Return System.IO.Path.GetInvalidFileNameChars() _
        .Aggregate(inputString, Function(current, c) current.Replace(c.ToString(), replacement))
    End Function

    Private Function GetMSSqlConnectionString(serverName As String, databaseName As String, integratedSecurity As Boolean, userName As String, password As String) As String
        Dim builder As New Data.SqlClient.SqlConnectionStringBuilder
        builder.ConnectTimeout = 5
        builder.DataSource = serverName
        builder.InitialCatalog = databaseName
        builder.ApplicationName = My.Application.Info.ProductName
        ' With integrated security, the userName and password arguments are not used.
        If integratedSecurity = True Then
            builder.IntegratedSecurity = True
        Else
            builder.IntegratedSecurity = False
            builder.UserID = userName
            builder.Password = password
        End If
        Return builder.ConnectionString
    End Function
End Module
