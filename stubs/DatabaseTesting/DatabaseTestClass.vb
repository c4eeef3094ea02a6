' Stand-in for Visual Studio's database unit-testing service
' (Microsoft.VisualStudio.TeamSystem.Data.UnitTesting), which no package registry serves.
' It holds only the members src/DatabaseSetup.vb calls. This program has no database project,
' so there is nothing to deploy and no data to generate.
Namespace Global.Microsoft.VisualStudio.TeamSystem.Data.UnitTesting

    Public Class DatabaseTestClass
        Public Shared ReadOnly Property TestService As New DatabaseTestService
    End Class

    Public Class DatabaseTestService
        Public Sub DeployDatabaseProject()
        End Sub

        Public Sub GenerateData()
        End Sub
    End Class

End Namespace
