// Stands in for the integration engine's plug-in API: the engine's error under its other name. The code names
// both MelmeTro.RSBException and MelmeTro.MIRORELException with their namespace, so both are declared; this one
// is an RSBException, and anything caught as one of them carries the same code and message.

namespace MelmeTro
{
    public class MIRORELException : RSBException
    {
        public MIRORELException(string code, string message) : base(code, message)
        {
        }
    }
}
