/*
 * Contract for HTTP calls that return the response message directly, not as a task.
 */
using System.Net.Http;

namespace Zeiterfassung.Services.Interface
{
    public interface IWinPhoneWebServicesClient
    {
        HttpResponseMessage GetData(string url);

        HttpResponseMessage PostData(string url, string jsonRequest);
    }
}
