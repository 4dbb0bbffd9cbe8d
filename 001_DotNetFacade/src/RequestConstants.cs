/*
 * Request parameter names for the API key, posted command and record id.
 */
namespace DotNetFacade
{
    public class RequestConstants
    {
        public const string API_KEY = "tlpageid";
        public const string POST_COMMAND = "__c_action";
        public const string RECORD_ID = "RecordID";
    }
}
