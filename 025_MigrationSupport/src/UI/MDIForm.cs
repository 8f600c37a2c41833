/*
 * A Form whose BackColor setter recolors the first MdiClient child, the area behind MDI child
 * windows, while the getter still reports the form's own color.
 */
using System.Drawing;
using System.Windows.Forms;

namespace MigrationSupport.UI
{
    public class MDIForm : System.Windows.Forms.Form
    {
        public override Color BackColor
        {
            get { return base.BackColor; }
            set
            {
                foreach (Control c in Controls)
                {
                    if (c is MdiClient)
                    {
                        c.BackColor = value;
                        break;
                    }
                }
            }
        }
    }
}
