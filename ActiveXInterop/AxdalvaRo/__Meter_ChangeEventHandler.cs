namespace AxdalvaRo
{
    /// <summary>
    ///   <para>Represents the method that will handle the <see cref='Meter.Change'/> 
    ///      event.</para>
    /// </summary>
    public delegate void __Meter_ChangeEventHandler(object sender, __Meter_ChangeEvent e);
}
