// Stand-in for Microsoft.Web.Services3.WebServicesClientProtocol (WSE 3.0), which cannot be had.
// The project's *ServiceWse proxies derive from it and use only what SoapHttpClientProtocol holds
// (Url, UseDefaultCredentials, Invoke, InvokeAsync, CancelAsync); no WSE policy or SOAP context is
// used, so the calls go out as plain SOAP 1.1. Its Invoke gives up the request of a call cut short.
using System;
using System.Net;
using System.Web.Services.Protocols;

namespace Microsoft.Web.Services3
{
    public class WebServicesClientProtocol : SoapHttpClientProtocol
    {
        WebRequest request;

        protected override WebRequest GetWebRequest(Uri uri) => request = base.GetWebRequest(uri);

        // A call cut short (a pane that closes while it loads aborts its thread) gives up its request: under Mono it would
        // keep its connection, one of the two a host gets, until the server dropped it (90 s), and the calls after it waited.
        protected new object[] Invoke(string methodName, object[] parameters)
        {
            try
            {
                return base.Invoke(methodName, parameters);
            }
            catch
            {
                request?.Abort();
                throw;
            }
        }
    }
}
