namespace AxdalvaRo
{
    /// <summary>
    ///  <para>Provides data for the<see cref='Meter.Change'/> event.</para>
    /// </summary>
    public class __Meter_ChangeEvent {

        public int handIndex;

        public __Meter_ChangeEvent(int handIndex) {
            this.handIndex = handIndex;
        }
    }
}
