/*
 * A connection server that, when its owner is an SslConfig, keeps that config and calls RN(0),
 * ignoring any QbException.
 */
namespace QbXml.Transactions
{
	internal class SecureConnectionServer : ConnectionServer, IServerHost
	{
		private SslConfig sslConfig;

		public SecureConnectionServer(object owner, object context) : base(owner, context)
		{
			if (owner is SslConfig)
			{
				this.sslConfig = (SslConfig)owner;
				try
				{
					this.RN(0);
				}
				catch (QbException)
				{
				}
			}
		}
	}
}
