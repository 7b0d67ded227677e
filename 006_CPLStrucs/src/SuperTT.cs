using System.Drawing;

namespace CPLStrucs
{
    /// <summary>
    /// Structure representing a component of the DevExpress SuperTooltip.
    /// </summary>
    public struct SuperTT
    {
        // Not using DevExpress.Utils' SuperToolTip as it seems to be processing-intensive and rather poor.

        private string m_Header;
        /// <summary>
        /// Fields start as null under the parameterless constructor, so a default SuperTT has a
        /// null header, body and footer rather than empty strings.
        /// </summary>
        private string m_Body;
        private string m_Footer;
        private Image m_HeaderImage;
        private Image m_BodyImage;
        private Image m_FooterImage;

        /// <summary>
        /// The Super Tooltip's header, displayed in bold at the top.
        /// </summary>
        public string Header
        {
            get { return m_Header; }
            set { m_Header = value; }
        }

        /// <summary>
        /// The header image, displayed to the right of the header.
        /// </summary>
        public Image HeaderImage
        {
            get { return m_HeaderImage; }
            set { m_HeaderImage = value; }
        }

        /// <summary>
        /// The Super Tooltip body, displayed under the header in normal text.
        /// </summary>
        public string Body
        {
            get { return m_Body; }
            set { m_Body = value; }
        }

        /// <summary>
        /// The body image, displayed to the right of the body.
        /// </summary>
        public Image BodyImage
        {
            get { return m_BodyImage; }
            set { m_BodyImage = value; }
        }

        /// <summary>
        /// The Super Tooltip footer, displayed under the header in italics.
        /// </summary>
        public string Footer
        {
            get { return m_Footer; }
            set { m_Footer = value; }
        }

        /// <summary>
        /// The footer image, displayed to the right of the footer.
        /// </summary>
        public Image FooterImage
        {
            get { return m_FooterImage; }
            set { m_FooterImage = value; }
        }

        /// <summary>
        /// Initializes a new <see cref="SuperTT"/> instance.
        /// </summary>
        /// <param name="Body">The tooltip body. Only required parameter.</param>
        public SuperTT(string Body) : this()
        {
            // Only Body keeps the caller's value; it is stored as passed, so a null body stays
            // null.
            this.Body = Body;

            BodyImage = null;
            // Footer and Header become empty strings, not null, so text checks on a tooltip built
            // here need no null test.
            Footer = string.Empty;
            FooterImage = null;
            Header = string.Empty;
            HeaderImage = null;
        }

        /// <summary>
        /// Initializes a new <see cref="SuperTT"/> instance.
        /// </summary>
        /// <param name="Header">The tooltip header.</param>
        /// <param name="Body">The tooltip body.</param>
        public SuperTT(string Header, string Body) : this()
        {
            // Same as the one-argument form, but Header is taken from the caller instead of being
            // emptied.
            this.Body = Body;

            BodyImage = null;
            Footer = string.Empty;
            FooterImage = null;
            this.Header = Header;
            HeaderImage = null;
        }

        /// <summary>
        /// Initializes a new <see cref="SuperTT"/> instance.
        /// </summary>
        /// <param name="Header">The tooltip header.</param>
        /// <param name="Body">The tooltip body.</param>
        /// <param name="Footer">The tooltip footer.</param>
        public SuperTT(string Header, string Body, string Footer) : this()
        {
            // All three texts come from the caller and all images are cleared; images can only be
            // added afterwards through the properties.
            this.Body = Body;

            BodyImage = null;
            this.Footer = Footer;
            FooterImage = null;
            this.Header = Header;
            HeaderImage = null;
        }
    }
}
