// Stand-in for DevExpress.UserSkins.BonusSkins (the bonus skins assembly): Register adds the bonus skin
// names that the skin gallery then lists.
using System.Collections.Generic;

namespace DevExpress.UserSkins
{
    public static partial class BonusSkins
    {
        internal static readonly List<string> Registered = new List<string>();

        public static void Register()
        {
            foreach (var name in new[] { "Caramel", "Coffee", "Liquid Sky", "Stardust", "Springtime", "Summer 2008", "Valentine", "Pumpkin", "Christmas (Blue)" })
                if (!Registered.Contains(name)) Registered.Add(name);
        }
    }
}
