namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.KeyDown'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_KeyDownEventHandler(object sender, __Meter_KeyDownEvent e);
}
