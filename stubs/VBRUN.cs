// Stand-in for the VB6 run-time type library (VBRUN), which cannot be had here: the one type
// that the slider's interface names.
namespace VBRUN
{
    public enum MousePointerConstants
    {
    }
}
