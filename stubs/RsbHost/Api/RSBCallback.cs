// Stands in for the integration engine's plug-in API: receives the items a called operation pushes.
// MIRORELCallback is this same interface under the engine's other name (a global alias, like RSBOperation).

namespace MelmeTro
{
    public interface RSBCallback
    {
        void FireItem(RSBItem item);
    }
}
