namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.MouseDown'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_MouseDownEventHandler(object sender, __Meter_MouseDownEvent e);
}
