using DTO.Enums;
using System;

namespace DTO.Interfaces
{
    /// <summary>
    /// Minimal payload for a calibration-mode update: target device and new mode only.
    /// </summary>
    public interface IUpdateCalibMode
    {
        Guid IDDevice { get; set; }
        EnumCalibMode CalibMode { get; set; }
    }
}
