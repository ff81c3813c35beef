// Stand-in browser engine for Mono's WebBrowser control: the class that Mono creates when
// MONO_BROWSER_ENGINE=webkit. Its work is done in Visual Basic by Engine (../mono-webkit-engine);
// this class adds the one IWebBrowser member Visual Basic cannot declare, an event whose delegate
// returns a value. The engine never opens new windows, so it keeps no handlers for it.
namespace Mono.WebKit
{
    public class WebBrowser : Engine, Mono.WebBrowser.IWebBrowser
    {
        public event Mono.WebBrowser.CreateNewWindowEventHandler CreateNewWindow { add { } remove { } }
    }
}
