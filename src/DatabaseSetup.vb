' Deploys the database project and generates its test data once, before any test in this assembly
' runs.
Imports System.Data.SqlClient
Imports Microsoft.VisualStudio.TestTools.UnitTesting
Imports Microsoft.VisualStudio.TeamSystem.Data.UnitTesting


<TestClass()> _
Public Class DatabaseSetup
    <AssemblyInitialize()> _
    Public Shared Sub InitializeAssembly(ByVal ctx As TestContext)
        DatabaseTestClass.TestService.DeployDatabaseProject()
        DatabaseTestClass.TestService.GenerateData()
    End Sub
End Class
