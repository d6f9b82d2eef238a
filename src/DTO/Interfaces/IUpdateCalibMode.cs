/*
 * Contract pairing a device id with a calibration mode.
 */
using System;
using DTO.Enums;

namespace DTO.Interfaces
{
    public interface IUpdateCalibMode
    {
        Guid IDDevice { get; set; }
        EnumCalibMode CalibMode { get; set; }
    }
}
