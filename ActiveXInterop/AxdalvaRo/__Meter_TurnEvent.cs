namespace AxdalvaRo
{
    /// <summary>
    ///  <para>Provides data for the<see cref='Meter.Turn'/> event.</para>
    /// </summary>
    public class __Meter_TurnEvent {

        public int handIndex;

        public __Meter_TurnEvent(int handIndex) {
            this.handIndex = handIndex;
        }
    }
}
