using DTO;

namespace ClassHelper
{
    /// <summary>
    /// Writes log lines through ServiceLogger.
    /// </summary>
    public static class LogHelper
    {
        public static void Log(string message)
        {
            message.PrintMessage();
        }
    }
}
