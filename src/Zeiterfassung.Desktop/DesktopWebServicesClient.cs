using System;
using System.Net.Http;
using System.Text;
using Zeiterfassung.Services;
using Zeiterfassung.Services.Interface;

namespace Zeiterfassung.Desktop
{
    /// <summary>
    /// The app's web client on this platform: synchronous HttpClient calls with the app's
    /// connection timeout; the JSON request is sent as it is given.
    /// </summary>
    public class DesktopWebServicesClient : IWinPhoneWebServicesClient
    {
        private static readonly HttpClient Client = new HttpClient { Timeout = TimeSpan.FromSeconds(CommonConstants.ConnectionTimeOut) };

        public HttpResponseMessage GetData(string url)
        {
            return Client.Send(new HttpRequestMessage(HttpMethod.Get, url));
        }

        public HttpResponseMessage PostData(string url, string jsonRequest)
        {
            return Client.Send(new HttpRequestMessage(HttpMethod.Post, url) { Content = new StringContent(jsonRequest, Encoding.UTF8, "application/json") });
        }
    }
}
