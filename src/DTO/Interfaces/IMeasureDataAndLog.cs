/*
 * Bundles a batch of log rows and raw measurement entities with two nullable timestamps, one for
 * the latest and one for the next data fetch.
 */
using System;
using System.Collections.Generic;
using DatabaseEntity.dbKSP3;
using DTO.Implements;

namespace DTO.Interfaces
{
    public interface IMeasureDataAndLog
    {
        List<MeasureLog> MeasureLogs { get; set; }
        List<MeasureDataEntity> MeasureDatas { get; set; }
        DateTime? NextTimeFetchDataInService { get; set; }
        DateTime? LatestFetchDataInService { get; set; }
    }
}
