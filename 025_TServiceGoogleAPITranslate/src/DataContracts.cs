using System.Runtime.Serialization;

namespace TService.Google.API.Translate
{
    /// <summary>
    /// The JSON reply of every call: the data asked for, the status code and, on failure, its details.
    /// </summary>
    [DataContract]
    public class ResultObject<T>
    {
        [DataMember(Name = "responseData")]
        public T ResponseData { get; set; }

        [DataMember(Name = "responseDetails")]
        public string ResponseDetails { get; set; }

        [DataMember(Name = "responseStatus")]
        public int ResponseStatus { get; set; }
    }

    /// <summary>The data of a translate reply.</summary>
    [DataContract]
    public class TranslateData
    {
        [DataMember(Name = "translatedText")]
        public string TranslatedText { get; set; }

        [DataMember(Name = "detectedSourceLanguage")]
        public string DetectedSourceLanguage { get; set; }
    }

    /// <summary>The data of a detect reply.</summary>
    [DataContract]
    public class DetectData
    {
        [DataMember(Name = "language")]
        public string Language { get; set; }

        [DataMember(Name = "isReliable")]
        public bool IsReliable { get; set; }

        [DataMember(Name = "confidence")]
        public double Confidence { get; set; }
    }
}
