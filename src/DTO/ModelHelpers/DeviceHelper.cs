/*
 * Formatting and parsing helpers for detector and sensor data. They turn reading intervals into
 * short codes and pick the text to show for a measurement. They also build a detector's display
 * name and convert comma-separated ID lists and JSON alarm-output lists to and from their stored
 * string forms.
 */
using ClassHelper;
using DatabaseEntity.dbKSP3;
using DTO.Interfaces;
using System.Collections.Generic;
using System.Linq;

namespace DTO.ModelHelpers
{
    public class DeviceHelper
    {
        /// <summary>
        /// Maps 8 to "C", 48 to "M" and 240 to an empty string. Any other value is shown as its
        /// number, and null is shown as "---".
        /// </summary>
        public static string GetTimeReaderString(int? timeReader)
        {
            if (timeReader == 8)
            {
                return "C";
            }
            else if (timeReader == 48)
            {
                return "M";
            }
            else
            if (timeReader == 240)
            {
                return "";
            }

            return timeReader?.ToString() ?? "---";
        }

        public static string GetDisplayValue(MeasureDataEntity data)
        {
            return GetDisplayValue(data?.RawValue, data?.Value);
        }

        public static string GetDisplayValue(ISensorConfig sensor)
        {
            return GetDisplayValue(sensor?.RawValue, sensor?.Value);
        }

        public static string GetDisplayValue(string RawValue, double? Value)
        {
            // Stored raw text wins; otherwise the numeric value is formatted with two decimals;
            // "---" appears only when both are missing.
            return RawValue ?? (Value.HasValue ? Value.Value.FormatNumber("#,0.00") : null) ?? "---";
        }

        public static string GetName(ISensorConfig detector) => GetName(detector?.Range, detector?.Detector);
        public static string GetName(DetectorConfigEntity detector) => GetName(detector?.Range, detector?.ID);

        public static string GetName(string RangeName, string IdDetector)
        {
            var detector = IdDetector?.Trim() ?? "";
            var range = RangeName?.Trim() ?? "";

            // Drops the range when the ID already contains it, so "T1-A" with range "A" gives
            // "T1-A ". An empty range is always contained, and the joining space is always kept.
            if (detector.Contains(range))
                range = "";

            return detector + " " + range;
        }

        public static string ToPA(IEnumerable<object> ids) => TextFormatHelper.StringJoin(ids, ",");

        public static List<int> FromPA(string value)
        {
            // Null text gives an empty list, and entries that are not integers are skipped, so
            // "12,x, 7" gives [12, 7].
            return (value?.Split(',')?.ToList() ?? new List<string>())
                .Select(q => { int i; return int.TryParse(q, out i) ? (int?)i : null; })
                .Where(q => q != null)
                .Cast<int>()
                .ToList();
        }

        public static string ToOutputsAlarm(IEnumerable<OutputsAlarmConfig> ids) => ConvertHelper.ToJson(ids, false);

        public static List<OutputsAlarmConfig> FromOutputsAlarm(string value)
        {
            // Both null text and JSON that deserializes to null come back as an empty list.
            return (value != null ? ConvertHelper.FromJson<List<OutputsAlarmConfig>>(value) : null) ?? new List<OutputsAlarmConfig>();
        }
    }
}
