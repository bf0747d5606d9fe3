''' <summary>
''' Declares a public class whose body adds no members or logic.
''' </summary>
Public Class DeparturesAndCleaningReport

End Class
