namespace QbXml.Transactions
{
    internal partial class PairHolder
    {
        private PairHolder()
        {
        }

        private static KeyedStore<string, string> Entries;
    }
}
