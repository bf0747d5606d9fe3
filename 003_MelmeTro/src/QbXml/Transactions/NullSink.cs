/*
 * An IChargeSettings whose Log and SendFile accept any input and do nothing, discarding messages
 * and file content.
 */
namespace QbXml.Transactions
{
    internal sealed class NullSink : IChargeSettings
    {
        // Methods
        public void Log(string message)
        {
        }

        public void SendFile(byte[] content, string fileName, string folder, string description, bool[] options)
        {
        }
    }
}
