/*
 * Maps the request's command parameter to a container operation: only the value "save", in any
 * letter case, gives Save, and a missing, blank or other value gives None.
 */
using System.Web;

namespace DotNetFacade
{
    public static class ContainerHelper
    {
        public static ContainerOperation GetOperation(HttpRequest request)
        {
            var param = request[RequestConstants.POST_COMMAND];
            if (!string.IsNullOrWhiteSpace(param))
            {
                if (param.ToLower() == "save")
                {
                    return ContainerOperation.Save;
                }
                return ContainerOperation.None;
            }

            return ContainerOperation.None;
        }
    }
}
