// Stand-in for CrystalDecisions.ReportSource (Crystal Reports): ICachedReport, the contract of a report wrapper
// that can be kept in a report cache, RequestContext, the request a cache key is made for, and
// CachedReportConstants, the default time such a report stays cached.
using System;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.ReportSource
{
    public interface ICachedReport
    {
        bool IsCacheable { get; set; }

        bool ShareDBLogonInfo { get; set; }

        TimeSpan CacheTimeOut { get; set; }

        ReportDocument CreateReport();

        string GetCustomizedCacheKey(RequestContext request);
    }

    /// <summary>The request a cached report is asked for.</summary>
    public class RequestContext
    {
    }

    public static class CachedReportConstants
    {
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromMinutes(10);
    }
}
