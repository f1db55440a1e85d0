/*
 * Turns a TestTone setting into the "@SAT" set text, which holds a tone code followed by a speaker
 * code. Create reads the TestTone from the AudioMenu.TestTone path for the product, and
 * CreateSendCommand takes one directly. Both use the same two switches, which must stay in step.
 * CreateGetCommand returns the fixed "@GAT" text.
 */
using System;

namespace BRIVIRIO.IO
{
    public static class TestToneCommand
    {
        /// <summary>
        /// BRIVIRIO2KLaserS用テストトーンのSET用コマンドを取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.TestTone);
            var testTone = (TestTone)unit.GetValue(path);
            
            int valueTestTone = -1;
            // Off maps to 0, Tone1KHz to 1 and Tone400Hz to 2; any other Tone throws
            // ArgumentException, so the -1 starting value never reaches the text.
            switch (testTone.Tone)
            {
                case Tone.Off:
                    valueTestTone = 0;
                    break;
                case Tone.Tone1KHz:
                    valueTestTone = 1;
                    break;
                case Tone.Tone400Hz:
                    valueTestTone = 2;
                    break;
                default:
                    throw new ArgumentException();
            }
            var command = "@SAT" + "," + valueTestTone;


            int speaker = -1;
            // Speaker codes run from 0 to 11 in the order of the cases below; any other Speaker
            // throws ArgumentException.
            switch (testTone.Speaker)
            {
                case Speaker.ALL:
                    speaker = 0;
                    break;
                case Speaker.FRONT_L_R:
                    speaker = 1;
                    break;
                case Speaker.REAR_L_R:
                    speaker = 2;
                    break;
                case Speaker.REAR_L_R_CENTER:
                    speaker = 3;
                    break;
                case Speaker.FRONT_LEFT:
                    speaker = 4;
                    break;
                case Speaker.FRONT_RIGHT:
                    speaker = 5;
                    break;
                case Speaker.LOW_FREQUENCY_EFFECT:
                    speaker = 6;
                    break;
                case Speaker.FRONT_CENTER:
                    speaker = 7;
                    break;
                case Speaker.REAR_LEFT:
                    speaker = 8;
                    break;
                case Speaker.REAR_RIGHT:
                    speaker = 9;
                    break;
                case Speaker.REAR_LEFT_CENTER:
                    speaker = 10;
                    break;
                case Speaker.REAR_RIGHT_ENTER:
                    speaker = 11;
                    break;
                default:
                    throw new ArgumentException();
            }


            // Tone1KHz with FRONT_LEFT gives "@SAT,1,4", and Tone400Hz with ALL gives "@SAT,2,0".
            command = command + "," + speaker;

            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用テストトーンのSET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(TestTone testTone)
        {
            int valueTestTone = -1;
            // Same tone mapping as Create; a change to either switch needs the same change in the
            // other.
            switch (testTone.Tone)
            {
                case Tone.Off:
                    valueTestTone = 0;
                    break;
                case Tone.Tone1KHz:
                    valueTestTone = 1;
                    break;
                case Tone.Tone400Hz:
                    valueTestTone = 2;
                    break;
                default:
                    throw new ArgumentException();
            }
            var command = "@SAT" + "," + valueTestTone;


            int speaker = -1;
            // Same speaker mapping as Create, from 0 for ALL up to 11 for REAR_RIGHT_ENTER.
            switch (testTone.Speaker)
            {
                case Speaker.ALL:
                    speaker = 0;
                    break;
                case Speaker.FRONT_L_R:
                    speaker = 1;
                    break;
                case Speaker.REAR_L_R:
                    speaker = 2;
                    break;
                case Speaker.REAR_L_R_CENTER:
                    speaker = 3;
                    break;
                case Speaker.FRONT_LEFT:
                    speaker = 4;
                    break;
                case Speaker.FRONT_RIGHT:
                    speaker = 5;
                    break;
                case Speaker.LOW_FREQUENCY_EFFECT:
                    speaker = 6;
                    break;
                case Speaker.FRONT_CENTER:
                    speaker = 7;
                    break;
                case Speaker.REAR_LEFT:
                    speaker = 8;
                    break;
                case Speaker.REAR_RIGHT:
                    speaker = 9;
                    break;
                case Speaker.REAR_LEFT_CENTER:
                    speaker = 10;
                    break;
                case Speaker.REAR_RIGHT_ENTER:
                    speaker = 11;
                    break;
                default:
                    throw new ArgumentException();
            }


            // Off with REAR_RIGHT gives "@SAT,0,9".
            command = command + "," + speaker;

            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用テストトーンのGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GAT";
        }
    }
}
