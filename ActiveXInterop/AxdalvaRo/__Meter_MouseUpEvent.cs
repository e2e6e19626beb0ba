/*
 * Holds a mouse-up's button, shift state and coordinates for meter event handlers.
 */
namespace AxdalvaRo
{
    /// <summary>
    ///  <para>Provides data for the<see cref='Meter.MouseUp'/> event.</para>
    /// </summary>
    public class __Meter_MouseUpEvent {
        /// <summary>
        /// Handlers may overwrite these public fields, and the multicaster writes them back to its
        /// caller.
        /// </summary>
        public short button;
        public short shift;

        public float x;

        public float y;

        public __Meter_MouseUpEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
}
