// Stands in for the integration engine's plug-in API: a formatter applied to attribute values in a script
// ([attr | name(params)]).

namespace MelmeTro
{
    public interface RSBFormatter
    {
        /// <summary>Formats the attribute's values with the given parameters.</summary>
        string Format(string[] aval, string[] param);
        string Info();
    }
}
