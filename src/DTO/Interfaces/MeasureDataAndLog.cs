/*
 * Plain implementation of IMeasureDataAndLog. Both lists start null, so callers must assign them
 * before adding items or enumerating.
 */
using System;
using System.Collections.Generic;
using DatabaseEntity.dbKSP3;
using DTO.Implements;

namespace DTO.Interfaces
{
    public class MeasureDataAndLog: IMeasureDataAndLog
    {
        public List<MeasureLog> MeasureLogs { get; set; }
        public List<MeasureDataEntity> MeasureDatas { get; set; }
        public DateTime? NextTimeFetchDataInService { get; set; }
        public DateTime? LatestFetchDataInService { get; set; }
    }
}
