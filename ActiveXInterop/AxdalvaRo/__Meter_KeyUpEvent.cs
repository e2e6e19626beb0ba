namespace AxdalvaRo
{
    /// <summary>
    ///  <para>Provides data for the<see cref='Meter.KeyUp'/> event.</para>
    /// </summary>
    public class __Meter_KeyUpEvent {
        public short keyCode;
        public short shift;

        public __Meter_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
