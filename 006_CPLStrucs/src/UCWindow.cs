using DevExpress.XtraEditors.Controls;
using System.Windows.Forms;

namespace CPLStrucs
{
    /// <summary>
    /// A structure for conversion UserControls, so the controls are
    /// not disposed upon removal of the <see cref="UserControl"/> from
    /// the window.
    /// </summary>
    public struct UCWindow
    {
        /// <summary>
        /// "Further Information" LinkLabel control, shows/hides the conversion information from frmMain.
        /// </summary>
        public LinkLabel lnkInfo;

        /// <summary>
        /// ToolStripLabel that displays the name of the UserControl.
        /// </summary>
        public ToolStripLabel tslConversion;

        /// <summary>
        /// ComboBox that contains the units to convert from.
        /// </summary>
        public ComboBox cmbFrom;

        /// <summary>
        /// ComboBox that contains the units to convert to.
        /// </summary>
        public ComboBox cmbTo;

        /// <summary>
        /// Numeric Up/Down control that decides the amount of decimal places to
        /// display in the <see cref="tbResult"/> box.
        /// </summary>
        public NumericUpDown nudRound;

        /// <summary>
        /// Progress bar to be controlled by frmMain.
        /// </summary>
        public ToolStripProgressBar Progress;

        /// <summary>
        /// Textbox that the result of the conversion is diplayed in.
        /// </summary>
        public TextBox tbResult;

        /// <summary>
        /// Textbox that the value to convert is to be in.
        /// </summary>
        public TextBox tbAmount;

        /// <summary>
        /// CheckBox that determines whether or not to invert the <see cref="cmbFrom"/>
        /// and <see cref="cmbTo"/> selections.
        /// </summary>
        public CheckBox chkInvert;

        /// <summary>
        /// The ToolStripLabel displaying the name of the UserControl.
        /// </summary>
        public ToolStripLabel tssMain;

        /// <summary>
        /// The type of conversion to be stored in this WindowStructure.
        /// </summary>
        public string type;

        /// <summary>
        /// The value in <see cref="tbAmount"/>, so that it can be saved after clicking "Back" button in frmMain.
        /// </summary>
        public double amountValue;

        /// <summary>
        /// The conversion name to display in OpenWith section.
        /// </summary>
        public string CInfoName;

        /// <summary>
        /// The "Further Information" info to display when clicked on the conversion.
        /// </summary>
        public string CInfo;

        /// <summary>
        /// Whether "Last Done:" date is visible or not.
        /// </summary>
        public bool LastDateVisible;

        /// <summary>
        /// The text that the conversion button will show, default is "&Calculate".
        /// </summary>
        public string calculateText;

        /// <summary>
        /// The description of the calculate button, displayed in frmMain's status bar.
        /// </summary>
        public string calculateDesc;

        /// <summary>
        /// Whether the records of the results of conversions are saved or not.
        /// </summary>
        public bool saveEnabled;

        /// <summary>
        /// The style of the buttons for frmMain's <see cref="cmbFrom"/> box.
        /// </summary>
        public ButtonPredefines fromBoxButtonStyle;

        /// <summary>
        /// The style of the buttons for frmMain's <see cref="cmbTo"/> box.
        /// </summary>
        public ButtonPredefines toBoxButtonStyle;

        /// <summary>
        /// Whether the Language box will appear on frmMain.
        /// </summary>
        public bool showLanguageBox;

        /// <summary>
        /// Whether the World Time box will appear on frmMain.
        /// </summary>
        public bool showWorldTimeBox;

        /// <summary>
        /// Whether the "Convert" text boxes should be disabled whilst conversion occurs.
        /// </summary>
        public bool disableConvReport;

        /// <summary>
        /// Whether the extra, possibly useless items should be shown (mostly for testing).
        /// </summary>
        public bool showImproper;

        /// <summary>
        /// The SuperTooltip of <see cref="cmbFrom"/>.
        /// </summary>
        public SuperTT cmbFromSuperTip;

        /// <summary>
        /// The SuperTooltip of <see cref="cmbTo"/>.
        /// </summary>
        public SuperTT cmbToSuperTip;

        /// <summary>
        /// The SuperTooltip of the <see cref="tbResult"/> TextBox.
        /// </summary>
        public SuperTT calcSuperTip;

        /// <summary>
        /// Initializes a new <see cref="UCWindow"/> structure, with the option to set the values.
        /// </summary>
        /// <param name="setValues">Whether to set the values to the new struct.</param>
        public UCWindow(bool setValues) : this()
        {
            // With false, every field keeps its default: null controls and strings, zero amount,
            // false flags and null-text tooltips.
            if (!setValues) return;
            // Zero is the remembered amount until the user's value is saved into it.
            amountValue = 0;
            lnkInfo = new LinkLabel();
            tslConversion = new ToolStripLabel();
            cmbFrom = new ComboBox();
            cmbTo = new ComboBox();
            nudRound = new NumericUpDown();
            Progress = new ToolStripProgressBar();
            tbResult = new TextBox();
            tbAmount = new TextBox();
            chkInvert = new CheckBox();
            tssMain = new ToolStripLabel();
            // Empty rather than null, so comparisons on the type need no null check.
            type = string.Empty;
            // Both combo boxes get the same Delete button style by default; each can be changed
            // independently.
            fromBoxButtonStyle = ButtonPredefines.Delete;
            toBoxButtonStyle = ButtonPredefines.Delete;
            // The ampersand marks C as the button's access key; calculateDesc carries the same
            // word without it for the status bar.
            calculateText = "&Calculate";
            calculateDesc = "Calculate";
            // Saving of results is on unless a conversion turns it off; the optional boxes and
            // test items below all start hidden.
            saveEnabled = true;
            showLanguageBox = false;
            disableConvReport = false;
            showWorldTimeBox = false;
            showImproper = false;
            // new SuperTT() runs the parameterless constructor, so these tooltips have null texts,
            // not the empty strings the other constructors give.
            cmbFromSuperTip = new SuperTT();
            cmbToSuperTip = new SuperTT();
            calcSuperTip = new SuperTT();
        }
    }
}
