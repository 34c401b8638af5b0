// Stand-in for Microsoft.Web.Services3.WebServicesClientProtocol (WSE 3.0), which cannot be had.
// The project's *ServiceWse proxies derive from it and use only what SoapHttpClientProtocol holds
// (Url, UseDefaultCredentials, Invoke, InvokeAsync, CancelAsync); no WSE policy or SOAP context is
// used, so the calls go out as plain SOAP 1.1.
using System.Web.Services.Protocols;

namespace Microsoft.Web.Services3
{
    public class WebServicesClientProtocol : SoapHttpClientProtocol
    {
    }
}
