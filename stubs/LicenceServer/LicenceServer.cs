// Stand-in for the RENBEDOR licence web service (SOAP 1.1, namespace http://msdn.microsoft.com/vbasic/)
// that 005 ZalveVan's RENBEDORService calls. It always refuses: ShowLicense, AktivateLicense and
// ReAktivateLicense answer with a message that no licence can be granted, DeAktivateAppLicense with
// false, AppABSDruckMeldung with bolInOrdnung false; CheckReaderVersion and every other method get a
// SOAP fault. The method is read from the SOAPAction header, or else from the request's body.
// It listens on 127.0.0.1 on the port given as its argument:  mono LicenceServer.exe 8765
using System;
using System.Linq;
using System.Net;
using System.Security;
using System.Text;
using System.Xml;
using System.Xml.Linq;

static class LicenceServer
{
    const string Soap = "http://schemas.xmlsoap.org/soap/envelope/";
    const string Refusal = "Es kann keine Lizenz vergeben werden: dieser Dienst ist nur ein Ersatz für den RENBEDOR-Lizenzserver.";

    static void Main(string[] args)
    {
        HttpListener listener = new HttpListener();
        listener.Prefixes.Add("http://127.0.0.1:" + int.Parse(args[0]) + "/");
        listener.Start();
        Console.WriteLine("Lizenzserver-Ersatz auf " + listener.Prefixes.First());
        while (true)
        {
            HttpListenerContext context = listener.GetContext();
            try
            {
                Answer(context);
            }
            catch (Exception ex)
            {
                Console.Error.WriteLine(ex.Message);
            }
            context.Response.Close();
        }
    }

    static void Answer(HttpListenerContext context)
    {
        string method = MethodOf(context.Request);
        string result;
        switch (method)
        {
            case "ShowLicense":
            case "AktivateLicense":
            case "ReAktivateLicense":
                result = "<strMeldung>" + Refusal + "</strMeldung>";
                break;
            case "DeAktivateAppLicense":
                result = "false";
                break;
            case "AppABSDruckMeldung":
                result = "<bolInOrdnung>false</bolInOrdnung><strMeldung>" + Refusal + "</strMeldung>";
                break;
            default:
                result = null;
                break;
        }
        string body = result == null
            ? "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>Der Lizenzserver-Ersatz bietet " + SecurityElement.Escape(method) + " nicht an.</faultstring><detail /></soap:Fault>"
            : "<" + method + "Response xmlns=\"http://msdn.microsoft.com/vbasic/\"><" + method + "Result>" + result + "</" + method + "Result></" + method + "Response>";
        byte[] data = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"" + Soap + "\"><soap:Body>" + body + "</soap:Body></soap:Envelope>");
        context.Response.StatusCode = result == null ? 500 : 200;
        context.Response.ContentType = "text/xml; charset=utf-8";
        context.Response.OutputStream.Write(data, 0, data.Length);
    }

    static string MethodOf(HttpListenerRequest request)
    {
        string action = request.Headers["SOAPAction"]?.Trim('"');
        if (!string.IsNullOrEmpty(action))
            return action.Substring(action.LastIndexOf('/') + 1);
        try
        {
            XElement body = XDocument.Load(request.InputStream).Root.Element(XName.Get("Body", Soap));
            return body?.Elements().FirstOrDefault()?.Name.LocalName ?? "";
        }
        catch (XmlException)
        {
            return "";
        }
    }
}
