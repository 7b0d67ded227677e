// Stand-in for the TService Google translate client library, which no registry serves. It calls no
// outside host: a text's language is told on this machine by the SelraVia.Babel stand-in's model,
// and the reply is handed back through the same ResultObject<DetectData> that the service contract
// (part 025) names.
using System.Collections.Generic;
using System.Collections.ObjectModel;
using SelraVia.Babel;

namespace TService.Google.API.Translate
{
    public class TranslateClient
    {
        /// <param name="referrer">The site the calls are made for; no outside host is called, so it goes unused.</param>
        public TranslateClient(string referrer)
        {
        }

        /// <summary>The code of the language the text is written in, or "" when none is found.</summary>
        public string Detect(string text, out bool isReliable, out double confidence)
        {
            ResultObject<DetectData> result = DetectResult(text);
            isReliable = result.ResponseData.IsReliable;
            confidence = result.ResponseData.Confidence;
            return result.ResponseData.Language;
        }

        private static ResultObject<DetectData> DetectResult(string text)
        {
            var data = new DetectData { Language = "" };
            var categories = BabelModel._AllModel.ClassifyText(text ?? "", 2);
            if (categories.Count > 0)
            {
                data.Language = categories[0].Name;
                data.Confidence = categories[0].Score;
                // Reliable when the best language is clearly ahead of the next one.
                data.IsReliable = categories.Count == 1 || categories[0].Score >= 2 * categories[1].Score;
            }
            return new ResultObject<DetectData> { ResponseData = data, ResponseStatus = 200 };
        }
    }

    /// <summary>A language the service translates: its English name and its code.</summary>
    public class Language
    {
        public Language(string name, string value)
        {
            Name = name;
            Value = value;
        }

        public string Name { get; private set; }
        public string Value { get; private set; }

        public static ReadOnlyCollection<Language> TranslatableCollection { get; } = new ReadOnlyCollection<Language>(new List<Language>
        {
            new Language("Arabic", "ar"), new Language("Chinese", "zh"), new Language("Dutch", "nl"),
            new Language("English", "en"), new Language("French", "fr"), new Language("German", "de"),
            new Language("Italian", "it"), new Language("Japanese", "ja"), new Language("Korean", "ko"),
            new Language("Polish", "pl"), new Language("Portuguese", "pt"), new Language("Russian", "ru"),
            new Language("Spanish", "es")
        });
    }
}
