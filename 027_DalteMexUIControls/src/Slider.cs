/*
 * Wraps a TrackBar in a user control and exposes its position, range, step and tick settings as
 * pass-through properties. Nothing is stored beside the inner TrackBar, so every getter reads it
 * live.
 */
using System.Windows.Forms;

namespace DalteMex.UI.Controls
{
    public class Slider : System.Windows.Forms.UserControl
    {
        private System.Windows.Forms.TrackBar TrackBar1;

        public Slider()
        {
            // The TrackBar gets no Dock or size here, so it keeps its default size at the
            // control's top-left corner.
            TrackBar1 = new System.Windows.Forms.TrackBar();
            this.Controls.Add(TrackBar1);
            TrackBar1.Minimum = 0;
            TrackBar1.Maximum = 100;
            TrackBar1.Value = 0;
            TrackBar1.TickFrequency = 0;
        }

        /// <summary>
        /// The TrackBar rejects values outside Min..Max with ArgumentOutOfRangeException, so widen
        /// the range first; for example Value = 150 fails until Max is at least 150.
        /// </summary>
        public int Value
        {
            get
            {
                return TrackBar1.Value;
            }

            set 
            {
                TrackBar1.Value = value;
            }
        }

        public int Min
        {
            get { return TrackBar1.Minimum; }
            set 
            {
                TrackBar1.Minimum = value;
            }
        }

        public int Max
        {
            get
            {
                return TrackBar1.Maximum;
            }

            set
            {
                TrackBar1.Maximum = value;
            }
        }

        /// <summary>
        /// The getter and setter pass through to the LargeChange of the TrackBar, the number of
        /// positions the slider moves on a large step.
        /// </summary>
        public int LargeChange
        {
            get
            {
                return TrackBar1.LargeChange;
            }

            set
            {
                TrackBar1.LargeChange = value;
            }
        }

        public int TickFrequency
        {
            get {return TrackBar1.TickFrequency; }
            set {
                TrackBar1.TickFrequency = value;
            } } 

        public TickStyle TickStyle
        {
            get
            { return TrackBar1.TickStyle; }

            set
            {
                TrackBar1.TickStyle = value;
            }
        }
    }
}
