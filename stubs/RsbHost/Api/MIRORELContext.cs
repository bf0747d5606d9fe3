// Stands in for the integration engine's plug-in API: the context an operation runs in.
// RSBContext is this same interface under the engine's other name (a global alias, like RSBOperation).

namespace MelmeTro
{
    /// <summary>
    /// The request an operation serves: its input item, the output item it fills and pushes, calls of other
    /// operations and the engine's services. Indexed inputs and outputs count from 0.
    /// </summary>
    public interface MIRORELContext
    {
        /// <summary>The first value of the input attribute, or null when it is not set.</summary>
        string GetInput(string name);
        /// <summary>The value at index i of a multi-valued input attribute, or null.</summary>
        string GetInput(string name, int i);
        /// <summary>How many values the input attribute holds.</summary>
        int GetInputCount(string name);

        /// <summary>Sets an output attribute; a name ending in '#' adds one more value.</summary>
        void SetOutput(string name, string value);
        /// <summary>Sets the value at index i of a multi-valued output attribute.</summary>
        void SetOutput(string name, string value, int i);

        /// <summary>Hands the output item to the caller and starts an empty one.</summary>
        void PushItem();
        /// <summary>Sets one output attribute and pushes the item.</summary>
        void PushItem(string name, string value);
        /// <summary>Empties the output item.</summary>
        void Clear();
        /// <summary>Removes the output attributes matching the pattern ('*' for any text); null removes all.</summary>
        void Clear(string pattern);

        RSBItem GetInputItem();
        RSBItem GetOutputItem();
        /// <summary>A new empty item, e.g. the input of a call.</summary>
        RSBItem CreateItem();

        /// <summary>Runs another operation with the given input.</summary>
        void Call(string operation, RSBItem input);
        /// <summary>Runs another operation; each item it pushes goes to the callback.</summary>
        void Call(string operation, RSBItem input, RSBCallback callback);
        /// <summary>As Call(operation, input, callback); the engine's output and state slots are unused here.</summary>
        void Call(string operation, RSBItem input, RSBCallback callback, object output, object state);

        /// <summary>An engine service by name, e.g. "language.service" (a TextService); null if unknown.</summary>
        object GetService(string name);
    }
}
