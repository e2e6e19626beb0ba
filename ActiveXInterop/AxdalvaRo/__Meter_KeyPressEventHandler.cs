namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.KeyPress'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_KeyPressEventHandler(object sender, __Meter_KeyPressEvent e);
}
