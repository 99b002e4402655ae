/*
 * An empty DevExpress wait form that adds nothing to the base WaitForm.
 */
namespace MelviNex
{
    public class WaitForm1 : DevExpress.XtraWaitForm.WaitForm
    {
    }
}
