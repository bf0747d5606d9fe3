// Stands in for the integration engine's plug-in API: an extra context handed to the script engine with a
// script run (the engine's contexts array). It has no members of its own; each context's class carries its data.

namespace MelmeTro
{
    public interface RSBBasicItem
    {
    }
}
