Imports Xunit.Abstractions

<Assembly: TestCollectionOrderer("PelveNex.Tests.StartFirstOrderer", "PelveNex.Tests")>

''' <summary>
''' The tests share one run of the program, so the start and logon tests go first, while the main
''' window is as a new start leaves it; the other classes follow by name, and the close test, which
''' ends that run, goes last.
''' </summary>
Public Class StartFirstOrderer
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(ByVal TestCollections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return TestCollections.OrderBy(Function(C) If(C.DisplayName.Contains("StartAndLogOnTests"), 0, If(C.DisplayName.Contains("CloseTests"), 2, 1))).ThenBy(Function(C) C.DisplayName)
    End Function

End Class
