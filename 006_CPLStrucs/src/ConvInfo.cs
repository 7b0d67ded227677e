namespace CPLStrucs
{
    /// <summary>
    /// Structure holding information about a conversion.
    /// </summary>
    public struct ConvInfo
    {
        /// <summary>
        /// The name of the conversion to be displayed to the user.
        /// </summary>
        public string conversionName;

        /// <summary>
        /// The date that the conversion was added to the CPL program (being obsoleted).
        /// </summary>
        public string dateAdded;

        /// <summary>
        /// Whether the conversion is used commonly or not.
        /// </summary>
        public bool common;

        /// <summary>
        /// The "component" information about a conversion. Used by different conversions for different components,
        /// e.g. the MetricConv UserControl uses it for the type of conversion (Length, Mass, Area, etc.).
        /// </summary>
        public string convInformation;

        /// <summary>
        /// The conversion options available to the user, e.g. the TemperatureConv UserControl uses this
        /// for the fahrenheit to celsius option.
        /// </summary>
        public string[] convOptions;
    }
}
