''' <summary>
''' The owner account for a year (VS.GetEscrowAnnualAccount rows: StatementDate, Category, Description,
''' Credit, Debit), grouped by category with the category totals; the caller hides Detail and
''' GroupFooter1 for the summary. Header and footer as EscrowMonthly.
''' </summary>
Public Class EscrowAnnual

End Class
