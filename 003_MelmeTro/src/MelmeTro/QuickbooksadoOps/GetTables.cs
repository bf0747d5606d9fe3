/*
 * Subclasses GetTablesOperation with no added members, so it behaves exactly like its base.
 */
namespace MelmeTro.QuickbooksadoOps {
using QbXml.Transactions;
public class GetTables : QbXml.Transactions.GetTablesOperation {}
}
