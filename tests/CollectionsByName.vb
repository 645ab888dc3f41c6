Imports Xunit
Imports Xunit.Abstractions

<Assembly: TestCollectionOrderer("Tests.CollectionsByName", "Tests")>

' The test classes share the programs' module state, the registry and windows, so they run in one
' fixed order (by name) rather than the runner's shuffled one.
Public Class CollectionsByName
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(testCollections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return testCollections.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function
End Class
