using DTO.Interfaces;

namespace DTO.Implements
{
    /// <summary>
    /// Plain data holder for one monitoring log entry. Every field is stored as text, so readings,
    /// alarm flags and times are never parsed or checked here; callers must convert them and handle
    /// null or empty values themselves. Properties keep whatever is assigned, including null, and
    /// nothing links a reading to its alarm field.
    /// </summary>
    public class BaseLocalLog : ILocalLog
    {
        /// <summary>
        /// 日志创建时间
        /// </summary>
        public string CreateTime { get; set; }
        /// <summary>
        /// 主机号
        /// </summary>
        public string Local { get; set; }
        /// <summary>
        /// 传感器
        /// </summary>
        public string Sensor { get; set; }
        /// <summary>
        /// 显示名
        /// </summary>
        public string DisplayName { get; set; }
        /// <summary>
        /// 甲烷量
        /// </summary>
        public string AG { get; set; }
        /// <summary>
        /// 甲烷量报警
        /// </summary>
        public string AG_Alarm { get; set; }
        /// <summary>
        /// 氧气量
        /// </summary>
        public string AO { get; set; }
        /// <summary>
        /// 氧气量报警
        /// </summary>
        public string AO_Alarm { get; set; }
        /// <summary>
        /// 控制量
        /// </summary>
        public string Control { get; set; }
        /// <summary>
        /// 控制量是否报警
        /// </summary>
        public string ControlAlarm { get; set; }
        /// <summary>
        /// 收到的值
        /// </summary>
        public string Value { get; set; }
        /// <summary>
        /// 探头
        /// </summary>
        public string Detector { get; set; }
        /// <summary>
        /// 区域
        /// </summary>
        public string Area { get; set; }
    }
}
