/*
 * Writes a message to the console, prefixed with the local time in milliseconds.
 */
using System;

namespace DTO
{
    public static class ServiceLogger
    {
        public static void PrintMessage(this object msg)
        {
            Console.WriteLine(string.Format("{0:HH:mm:ss.fff}>> {1}", DateTime.Now, msg));
        }
    }
}
