/*
 * Declares a WCF REST contract that maps translate and detect calls onto HTTP GET query strings,
 * whose JSON replies deserialize into ResultObject wrappers.
 */
using System;
using System.ServiceModel;
using System.ServiceModel.Web;

namespace TService.Google.API.Translate
{
    [ServiceContract()]
    interface ILanguageService
    {
        /// <summary>
        /// Each parameter fills the UriTemplate placeholder of the same name, while v=1.0 stays
        /// fixed.
        /// </summary>
        [OperationContract,WebGet(ResponseFormat=WebMessageFormat.Json,UriTemplate ="/translate?v=1.0&hl={acceptLanguage}&key={key}&q={query}&langpair={langpair}&format={format}")]
        ResultObject<TranslateData> Translate(string acceptLanguage, string key, string query, string langpair, string format);

        /// <summary>
        /// Uses the same placeholders as Translate, minus langpair and format.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json, UriTemplate = "/detect?v=1.0&hl={acceptLanguage}&key={key}&q={query}")]
        ResultObject<DetectData> Detect(string acceptLanguage, string key, string query);
    }
}
