namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.MouseUp'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_MouseUpEventHandler(object sender, __Meter_MouseUpEvent e);
}
