/*
 * Base for model-specific command sets that push a unit's settings through a client; both Apply
 * methods do nothing unless a subclass overrides them.
 */
namespace BRIVIRIO.IO
{
    public class BRIVIRIOClientCommand
    {
        protected ProductModelUnit Unit { get; set; }

        protected BRIVIRIOClient Client { get; set; }

        public BRIVIRIOClientCommand(ProductModelUnit unit, BRIVIRIOClient client)
        {
            Unit = unit;
            Client = client;
        }

        public MessageResult ApplySettingToUnit(string idkcommand)
        {
            return Client.SendToUnitRetry(idkcommand, 2, 500);
        }

        public virtual void ApplyAllSettingToUnit()
        {
        }

        public virtual void ApplyCopyTargetSettingToUnit()
        {
        }
    }
}
