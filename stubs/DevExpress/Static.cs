// Stand-in for the DevExpress skin registration calls (DevExpress.UserSkins.BonusSkins and
// DevExpress.Skins.SkinManager), written from the calls the DDE Control program (DDE_Control) makes.
// The stand-in controls draw with the system look, so there are no skins to register or enable.

namespace DevExpress.UserSkins
{
    public static class BonusSkins
    {
        public static void Register() { }
    }
}

namespace DevExpress.Skins
{
    public static class SkinManager
    {
        public static void EnableFormSkins() { }
    }
}
