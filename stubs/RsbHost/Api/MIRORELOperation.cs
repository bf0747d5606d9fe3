// Stands in for the integration engine's plug-in API: an operation the engine creates by name and runs.
// RSBOperation is this same interface under the engine's other name (a global alias: see
// 003_MelmeTro/src/MelmeTro.csproj and stubs/RsbHost/Host/RsbHost.csproj). The code names this one with its
// namespace (MelmeTro.MIRORELOperation), so this is the one declared.

namespace MelmeTro
{
    /// <summary>An operation: the engine calls Exec with the request's context; Info() returns its &lt;rsb:info&gt; description.</summary>
    public interface MIRORELOperation
    {
        void Exec(MIRORELContext ctx);
        string Info();
    }
}
