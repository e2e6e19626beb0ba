namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.MouseMove'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_MouseMoveEventHandler(object sender, __Meter_MouseMoveEvent e);
}
