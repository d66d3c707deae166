// Stand-in for CefSharp's handler base classes and the other types that the Extractor's fields name.
// With no browser engine nothing calls the handlers; classes deriving from them compile and construct.
namespace CefSharp
{
    public class BrowserSettings
    {
    }

    public class RequestContext
    {
    }

    public class Cookie
    {
    }
}

namespace CefSharp.Handler
{
    public class RequestHandler
    {
    }

    public class ResourceRequestHandler
    {
    }
}
