/*
 * Extends SensorDTO with a display name made by joining Range and Medium with a space.
 */
using DTO.Interfaces;

namespace DTO.Implements
{
    public class SensorDisplayDTO : SensorDTO, ISensorFullDisplay
    {
        public string NameDevice => Range + " " + Medium;
    }
}
