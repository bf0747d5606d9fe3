using System;

namespace MelmeTro.oputils.oauth
{
	/// <summary>Receives OAuth's events: each parameter read from a token reply.</summary>
	public interface IEOAuthEvents
	{
		void FireParameter(string name, string value);
	}
}
