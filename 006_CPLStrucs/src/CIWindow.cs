using System.Windows.Forms;

namespace CPLStrucs
{
    /// <summary>
    /// Structure holding a conversion into information extract window controls, used by
    /// the receiving window to avoid controls being disposed.
    /// </summary>
    public struct CIWindow
    {
        /// <summary>
        /// Options box display one. Holds info about a conversion.
        /// </summary>
        public TextBox tbOptionsBox1;

        /// <summary>
        /// Label displaying the conversion name.
        /// </summary>
        public Label lblConversionName;

        /// <summary>
        /// Label displaying the date that the conversion was added in CPL.
        /// </summary>
        public Label lblDateAdded;

        /// <summary>
        /// Label displaying whether the conversion is common or not.
        /// </summary>
        public Label lblCommon;

        /// <summary>
        /// Information textbox that contains info about a conversion.
        /// </summary>
        public TextBox tbInformation;

        /// <summary>
        /// Options box display two, holds conversion options (information about a conversion).
        /// </summary>
        public TextBox tbOptionsBox2;

        /// <summary>
        /// List options panel that displays the options box and labels.
        /// </summary>
        public Panel pnlListOptions;

        /// <summary>
        /// Prepares a new <see cref="CIWindow"/> structure, with the option to set the values.
        /// </summary>
        /// <param name="setValues">Whether to set the values to being the new struct.</param>
        public CIWindow(bool setValues) : this()
        {
            // When setValues is false the ": this()" call leaves every control field null, so
            // callers must assign them before use; only true creates a fresh set of controls.
            if (!setValues) return;
            // Each control is a new, unparented instance; the struct copies references, so every
            // copy of this value shares these same controls.
            tbOptionsBox1 = new TextBox();
            lblConversionName = new Label();
            lblDateAdded = new Label();
            lblCommon = new Label();
            tbInformation = new TextBox();
            tbOptionsBox2 = new TextBox();
            pnlListOptions = new Panel();
        }
    }
}
