namespace AxdalvaRo
{
    /// <summary>
    ///  <para>Provides data for the<see cref='Meter.KeyPress'/> event.</para>
    /// </summary>
    public class __Meter_KeyPressEvent {
        public short keyAscii;

        public __Meter_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }
}
