/*
 * Defines tone and speaker choices and a TestTone pairing one of each. The DFS settings tree
 * starts TestTone at Tone.Off for Speaker.ALL.
 */
namespace BRIVIRIO {
    public enum Tone { Off, Tone1KHz, Tone400Hz }

    /// <summary>
    /// No values are assigned, so these members take 0 to 11 in declaration order.
    /// </summary>
    public enum Speaker {
        ALL,
        FRONT_L_R,
        REAR_L_R,
        REAR_L_R_CENTER,
        FRONT_LEFT,
        FRONT_RIGHT,
        LOW_FREQUENCY_EFFECT,
        FRONT_CENTER,
        REAR_LEFT,
        REAR_RIGHT,
        REAR_LEFT_CENTER,
        REAR_RIGHT_ENTER,
    }

    public class TestTone {
        public Tone Tone { get; private set; }
        public Speaker Speaker { get; private set; }

        public TestTone(Tone tone, Speaker speaker) {
            Tone = tone;
            Speaker = speaker;
        }
    }
}
