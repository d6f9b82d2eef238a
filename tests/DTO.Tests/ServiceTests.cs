/*
 * Checks the UDP packet codes, a DataContractSerializer round trip of ResultDTO, and the console
 * line format of PrintMessage.
 */
using System;
using System.IO;
using System.Runtime.Serialization;
using DTO.Implements;
using Xunit;

namespace DTO.Tests
{
    public class ServiceTests
    {
        [Fact]
        public void PackageUdpComunicate_ReadsEachPacketAsItsCode()
        {
            // Each predefined packet reads back as its own code, and an unknown two-byte packet
            // reads as NotDefine.
            Assert.Equal(EnumComunicate.SubcribeCallback, PackageUdpComunicate.GetComunicateType(PackageUdpComunicate.SubcribeCallback));
            Assert.Equal(EnumComunicate.SubcribeCallbackReplay, PackageUdpComunicate.GetComunicateType(PackageUdpComunicate.SubcribeCallbackReplay));
            Assert.Equal(EnumComunicate.SubcribeCallbackDuplicateReplay, PackageUdpComunicate.GetComunicateType(PackageUdpComunicate.SubcribeCallbackDuplicateReplay));
            Assert.Equal(EnumComunicate.HasNewDataReplay, PackageUdpComunicate.GetComunicateType(PackageUdpComunicate.HasNewDataReplay));
            Assert.Equal(EnumComunicate.NotDefine, PackageUdpComunicate.GetComunicateType(new byte[] { 1, 2 }));
        }

        [Fact]
        public void ResultDTO_ComesBackWholeThroughDataContractSerializer()
        {
            var serializer = new DataContractSerializer(typeof(ResultDTO));
            using var stream = new MemoryStream();
            serializer.WriteObject(stream, new ResultDTO { Result = true, Message = "Saved", Data = "42" });
            // Writing leaves the stream at its end, so the position must go back to 0 before
            // ReadObject can read the object.
            stream.Position = 0;

            var result = (ResultDTO) serializer.ReadObject(stream);

            Assert.True(result.Result);
            Assert.Equal("Saved", result.Message);
            Assert.Equal("42", result.Data);
        }

        [Fact]
        public void PrintMessage_WritesTimeAndText()
        {
            // Console output is captured in a StringWriter and the original writer is restored in
            // finally, so later tests still write to the real console even if PrintMessage throws.
            var original = Console.Out;
            var output = new StringWriter();
            Console.SetOut(output);
            try
            {
                "Sensor 7 online".PrintMessage();
            }
            finally
            {
                Console.SetOut(original);
            }

            // Each line is expected to be a time with milliseconds, ">> " and the text. The
            // optional \r at the end allows for Windows line endings.
            Assert.Matches(@"(?m)^\d{2}:\d{2}:\d{2}\.\d{3}>> Sensor 7 online\r?$", output.ToString());
        }
    }
}
