/*
 * Offers value-item settings whose setters discard their input and whose getters return fixed
 * values: normal presentation, false or zero. Add and Clear have empty bodies. The internal count
 * starts at zero, and no member here changes it.
 */
using C1.Win.C1TrueDBGrid;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class ValueItems
    {
        internal int count = 0;  

        public PresentationConstants Presentation
        {
            get
            {
                return PresentationConstants.dbgNormal;
            }
            set
            {
               
            }
        }

        public bool  Translate
        {
            get
            {
                return false;
            }
            set
            {
                
            }
        }

        public bool Validate
        {
            get
            {
                return false;
            }
            set
            {
              
            }
        }

        public short MaxComboItems
        {
            get
            {
                return 0;
            }
            set
            {
                
            }
        }

        public short DefaultItem
        {
            get
            {
                return 0;
            }
            set
            {
               
            }
        }

        /// <summary>
        /// Items passed in are not stored, so Clear has nothing to remove.
        /// </summary>
        public void Add(ValueItem vitem)
        {
           
        }

        public void Clear()
        {
           
        }
    }
}
