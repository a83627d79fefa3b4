/*
 * TB_ALL is 0, TB_SELECTED 1 and TB_NONE 2; these numbers cross to COM, so keep the order.
 */
namespace HelpCenterTypeLib
{
    using System.Runtime.CompilerServices;

    public enum tagTB_MODE
    {
        TB_ALL,
        TB_SELECTED,
        TB_NONE
    }
}
