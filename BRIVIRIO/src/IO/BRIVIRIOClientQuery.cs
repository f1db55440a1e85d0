/*
 * Base for model-specific readers that send a unit's get commands through a client; both Load
 * methods do nothing unless overridden.
 */
namespace BRIVIRIO.IO
{
    public class BRIVIRIOClientQuery
    {
        protected BRIVIRIOClient Client { get; set; }

        public BRIVIRIOClientQuery(BRIVIRIOClient client)
        {
            Client = client;
        }

        public virtual void LoadAllSettingToUnit()
        {
        }

        public virtual void LoadCopyTargetSettingToUnit()
        {
        }
    }
}
