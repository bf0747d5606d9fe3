using System;

namespace QbXml.Transactions
{
	/// <summary>
	/// The error an operation reports to the engine. It is a MIRORELException (and so an
	/// RSBException), so the operations' catch blocks for those see it too. Wrapping another
	/// exception keeps that exception's message, and its code when it has one.
	/// </summary>
	public class ProviderException : MelmeTro.MIRORELException
	{
		public ProviderException(string message) : base("ProviderException", message)
		{
		}

		public ProviderException(Exception inner) : base(inner is MelmeTro.RSBException ? ((MelmeTro.RSBException)inner).GetCode() : "ProviderException", inner.Message)
		{
		}
	}
}
