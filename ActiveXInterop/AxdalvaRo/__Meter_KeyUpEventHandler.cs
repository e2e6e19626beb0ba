namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.KeyUp'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_KeyUpEventHandler(object sender, __Meter_KeyUpEvent e);
}
