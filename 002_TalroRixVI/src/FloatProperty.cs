/*
 * Wraps one float, zero unless a value is passed in, readable and writable through a virtual Value
 * property.
 */
namespace TalroRix.VI
{
    class FloatProperty
    {
        private float m_value;
        public FloatProperty()
        {
            m_value = 0.0f;
        }
        public FloatProperty(float value)
        {
            m_value = value;
        }
        /// <summary>
        /// Subclasses may override this to change reads or writes of the stored value.
        /// </summary>
        public virtual float Value
        {
            get
            {
                return m_value;
            }
            set
            {
                m_value = value;
            }
        }
    }
}
