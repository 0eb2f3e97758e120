/*
 * Java URLEncoder-style encoding via HttpUtility.UrlEncode, which writes spaces as '+' and encodes
 * as UTF-8.
 */
namespace nsoftware.core.j2cs {
    using System.Web;
    
    
    internal class JavaUrlEncoder {
        
        internal static string Encode(string s) {
            return System.Web.HttpUtility.UrlEncode(s);
        }
    }
}
