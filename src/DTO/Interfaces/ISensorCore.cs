/*
 * Sensor identity and location fields, inherited by the detector, hover and config contracts.
 */
using System;

namespace DTO.Interfaces
{
    public interface ISensorCore
    {
        Guid ID { get; set; }
        String Position { get; set; }
        String Central { get; set; }
    }
}
