/*
 * Overrides the provider's factory method so each call yields a new QuickBooksQueryItem, returned
 * as its QueryItemBase type.
 */
namespace QbXml.Transactions {
  internal sealed class QuickBooksQueryItemFactory : QbItemProviderBase {
    public override QueryItemBase CreateQueryItem() {
      QueryItemBase m = new MelmeTro.QuickbooksadoOps.QuickBooksQueryItem();
      return m;
    }
  }
}
