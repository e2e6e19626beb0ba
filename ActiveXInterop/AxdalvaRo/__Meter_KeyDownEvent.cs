namespace AxdalvaRo
{
    /// <summary>
    ///  <para>Provides data for the<see cref='Meter.KeyDown'/> event.</para>
    /// </summary>
    public class __Meter_KeyDownEvent {
        public short keyCode;
        public short shift;

        public __Meter_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
