namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.Turn'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_TurnEventHandler(object sender, __Meter_TurnEvent e);
}
