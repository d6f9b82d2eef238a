/*
 * Builds and reads single-byte UDP packets: each static array holds one EnumComunicate code as a
 * ready-made packet, and GetComunicateType maps a received buffer back to its code.
 */
namespace DTO.Implements
{
    public class PackageUdpComunicate
    {
        public static readonly byte[] SubcribeCallback = new byte[] {(byte)EnumComunicate.SubcribeCallback};

        public static readonly byte[] SubcribeCallbackReplay = new byte[] {(byte)EnumComunicate.SubcribeCallbackReplay };

        public static readonly byte[] SubcribeCallbackDuplicateReplay = new byte[] { (byte)EnumComunicate.SubcribeCallbackDuplicateReplay };

        public static readonly byte[] HasNewDataReplay = new byte[] { (byte)EnumComunicate.HasNewDataReplay };

        public static EnumComunicate GetComunicateType(byte[] dataReceived)
        {
            var type = EnumComunicate.NotDefine;
            // Only a buffer of exactly one byte is decoded: {2} gives SubcribeCallbackReplay,
            // while {1, 2} or an empty buffer gives NotDefine. A null buffer throws
            // NullReferenceException.
            if (dataReceived.Length == 1)
            {
                // The cast is unchecked, so a byte such as 3 yields an enum value with no named
                // member rather than NotDefine.
                type = (EnumComunicate) dataReceived[0];
            }

            return type;
        }
    }
}
