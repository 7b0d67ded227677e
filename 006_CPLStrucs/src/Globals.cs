using Microsoft.VisualBasic.CompilerServices;

namespace CPLStrucs
{
    /// <summary>
    /// This module exposes general properties and methods/subs to the Productivity
    /// Library program, such as some property declarations.
    /// </summary>
    [StandardModule]
    public sealed class Globals
    {
        /// <summary>
        /// Scientific notation starts off and thousand separators start on; both are static, so a
        /// change applies to every window in the process.
        /// </summary>
        private static bool m_Scientific = false;
        private static bool m_ThousandSeparator = true;

        /// <summary>
        /// The scientific property that decides whether results of a conversion are calculated in
        /// scientific notation.
        /// </summary>
        public static bool Scientific
        {
            get { return m_Scientific; }
            set { m_Scientific = value; }
        }

        /// <summary>
        /// Read by the display code to decide whether grouped digits are shown; defaults to true.
        /// </summary>
        public static bool ThousandSeparator
        {
            get { return m_ThousandSeparator; }
            set { m_ThousandSeparator = value; }
        }
    }
}
