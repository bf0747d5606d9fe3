/*
 * Subclasses GetTableColumnsOperation without adding members, so it behaves exactly like its base.
 */
namespace MelmeTro.QuickbooksadoOps {
using QbXml.Transactions;
public class GetTableColumns : QbXml.Transactions.GetTableColumnsOperation {}
}
