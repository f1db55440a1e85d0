/*
 * Converts between the ProductModel enum and its hyphenated display strings, and answers per-model
 * hardware questions such as input and output counts, fans, preset and crosspoint memory, audio
 * boards, backup memory types, auto-mode resolutions, resolution lists, EDID value tables, pin
 * control entries and port numbers. Every method is a static switch on the model with no shared
 * state, and each list or dictionary is newly built per call. Count methods fall back to 0 for
 * models they do not list, while the resolution, EDID, pin and port methods throw
 * ArgumentException instead. Resolution lists walk an index range, skip fixed gaps and hand each
 * kept index to DALSAVELResolution.Create or DALSAVEL2Resolution.Create. For the DALSAVEL-S models
 * the chosen table depends on a version string read through VersionHelper.ConvertValue, and
 * GetResolutionValuesExceptAuto builds on GetResolutionValues.
 */
using System.Collections.Generic;
using System.Linq;
using BRIVIRIO.Property;

namespace BRIVIRIO
{
    /// <summary>
    /// 型式の拡張クラスです．
    /// </summary>
    public static class ProductModelExtension
    {
        /// <summary>
        /// 指定した型式を文言に変換します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>指定した型式の文言</returns>
        public static string ToID(this ProductModel model)
        {
            // Any model not listed below falls to the default branch.
            var returnStr = string.Empty;

            // Every listed case yields exactly what the default branch would give, the enum name
            // with its underscore turned into a hyphen, so the explicit cases and the fallback
            // agree for all these models.
            switch (model)
            {
                // The MSD cases come first, but order has no effect here because each case label
                // is distinct and ends in break.
                case ProductModel.MSD_EX32:
                    returnStr = "MSD-EX32";
                    break;

                case ProductModel.MSD_701UHD:
                    returnStr = "MSD-701UHD";
                    break;

                case ProductModel.MSD_702UHD:
                    returnStr = "MSD-702UHD";
                    break;

                case ProductModel.MSD_801UHD:
                    returnStr = "MSD-801UHD";
                    break;

                case ProductModel.MSD_802UHD:
                    returnStr = "MSD-802UHD";
                    break;

                case ProductModel.MSD_6203:
                    returnStr = "MSD-6203";
                    break;

                case ProductModel.MSD_6204:
                    returnStr = "MSD-6204";
                    break;

                case ProductModel.MSD_6206:
                    returnStr = "MSD-6206";
                    break;

                case ProductModel.MSD_6208:
                    returnStr = "MSD-6208";
                    break;

                // The DALSAVEL cases without an S in the name are separate models from the
                // DALSAVEL-S family further down, which the count, resolution and EDID methods
                // treat as one group.
                case ProductModel.DALSAVEL_12UHD:
                    returnStr = "DALSAVEL-12UHD";
                    break;

                case ProductModel.DALSAVEL_32UHD:
                    returnStr = "DALSAVEL-32UHD";
                    break;

                case ProductModel.DALSAVEL_16:
                    returnStr = "DALSAVEL-16";
                    break;

                case ProductModel.DALSAVEL_32:
                    returnStr = "DALSAVEL-32";
                    break;

                case ProductModel.DALSAVEL_64:
                    returnStr = "DALSAVEL-64";
                    break;

                case ProductModel.DFS_01UHD:
                    returnStr = "DFS-01UHD";
                    break;

                case ProductModel.DFS_01HD:
                    returnStr = "DFS-01HD";
                    break;

                case ProductModel.MSD_402:
                    returnStr = "MSD-402";
                    break;

                case ProductModel.MSD_804FD:
                    returnStr = "MSD-804FD";
                    break;

                case ProductModel.MSD_5401:
                    returnStr = "MSD-5401";
                    break;

                case ProductModel.MSD_5402:
                    returnStr = "MSD-5402";
                    break;

                case ProductModel.MSD_5403:
                    returnStr = "MSD-5403";
                    break;

                case ProductModel.MSD_5404:
                    returnStr = "MSD-5404";
                    break;

                case ProductModel.MSD_7201:
                    returnStr = "MSD-7201";
                    break;

                case ProductModel.MSD_7202:
                    returnStr = "MSD-7202";
                    break;

                case ProductModel.MSD_7203:
                    returnStr = "MSD-7203";
                    break;

                case ProductModel.MSD_7204:
                    returnStr = "MSD-7204";
                    break;

                case ProductModel.IMP_400UHD:
                    returnStr = "IMP-400UHD";
                    break;

                case ProductModel.MSD_701AMP:
                    returnStr = "MSD-701AMP";
                    break;

                case ProductModel.MSD_S51:
                    returnStr = "MSD-S51";
                    break;

                case ProductModel.MSD_S52:
                    returnStr = "MSD-S52";
                    break;

                case ProductModel.MSD_S71:
                    returnStr = "MSD-S71";
                    break;

                case ProductModel.MSD_S72:
                    returnStr = "MSD-S72";
                    break;

                // The VAC and IMP models have a display string here but no entry in the count,
                // resolution or port methods below, so those give 0 or throw for them.
                case ProductModel.VAC_S12U:
                    returnStr = "VAC-S12U";
                    break;

                case ProductModel.VAC_S14U:
                    returnStr = "VAC-S14U";
                    break;

                case ProductModel.VAC_S16U:
                    returnStr = "VAC-S16U";
                    break;

                case ProductModel.VAC_S18U:
                    returnStr = "VAC-S18U";
                    break;

                case ProductModel.IMP_S21U:
                    returnStr = "IMP-S21U";
                    break;

                case ProductModel.IMP_S41U:
                    returnStr = "IMP-S41U";
                    break;

                case ProductModel.IMP_V31U:
                    returnStr = "IMP-V31U";
                    break;

                case ProductModel.ICP_9401:
                    returnStr = "ICP-9401";
                    break;

                case ProductModel.HDC_TR121UHD:
                    returnStr = "HDC-TR121UHD";
                    break;

                case ProductModel.HDC_TH221UHD:
                    returnStr = "HDC-TH221UHD";
                    break;

                case ProductModel.HDC_TH421UHD:
                    returnStr = "HDC-TH421UHD";
                    break;

                case ProductModel.HDC_RH221UHD:
                    returnStr = "HDC-RH221UHD";
                    break;

                case ProductModel.HDC_RH421UHD:
                    returnStr = "HDC-RH421UHD";
                    break;

                case ProductModel.ICP_401UHD:
                    returnStr = "ICP-401UHD";
                    break;

                case ProductModel.NJR_CTB:
                    returnStr = "NJR-CTB";
                    break;

                // These eight DALSAVEL-S models, each with a U variant, are the set that the later
                // methods list together as a group of case labels.
                case ProductModel.DALSAVEL_S16:
                    returnStr = "DALSAVEL-S16";
                    break;

                case ProductModel.DALSAVEL_S16U:
                    returnStr = "DALSAVEL-S16U";
                    break;

                case ProductModel.DALSAVEL_S32:
                    returnStr = "DALSAVEL-S32";
                    break;

                case ProductModel.DALSAVEL_S32U:
                    returnStr = "DALSAVEL-S32U";
                    break;

                case ProductModel.DALSAVEL_S08:
                    returnStr = "DALSAVEL-S08";
                    break;

                case ProductModel.DALSAVEL_S08U:
                    returnStr = "DALSAVEL-S08U";
                    break;

                case ProductModel.DALSAVEL_S64:
                    returnStr = "DALSAVEL-S64";
                    break;

                case ProductModel.DALSAVEL_S64U:
                    returnStr = "DALSAVEL-S64U";
                    break;

                default:
                    // An unlisted model gets its enum name with underscores turned into hyphens,
                    // so MSD_X1 becomes "MSD-X1".
                    returnStr = model.ToString().Replace("_", "-");
                    // Because Enum.ToString gives the number for a value that has no enum name, an
                    // undefined model such as (ProductModel)999 comes back as "999".
                    break;
            }

            // returnStr is assigned on every path through the switch, so the empty starting value
            // is never what is returned.
            return returnStr;
        }

        /// <summary>
        /// 指定した文字列を型式に変換します．
        /// </summary>
        /// <param name="text">型式の文字列</param>
        /// <returns>指定した型式の文言</returns>
        public static ProductModel Parse(string text)
        {
            // The match is exact and case-sensitive, and a null text goes to the default branch.
            switch (text)
            {
                // A string that matches a case returns at once; for example "DALSAVEL-S08U"
                // returns DALSAVEL_S08U without reaching the default branch.
                case "MSD-EX32":
                    return ProductModel.MSD_EX32;

                case "MSD-701UHD":
                    return ProductModel.MSD_701UHD;

                case "MSD-702UHD":
                    return ProductModel.MSD_702UHD;

                case "MSD-801UHD":
                    return ProductModel.MSD_801UHD;

                case "MSD-802UHD":
                    return ProductModel.MSD_802UHD;

                case "MSD-6203":
                    return ProductModel.MSD_6203;

                case "MSD-6204":
                    return ProductModel.MSD_6204;

                case "MSD-6206":
                    return ProductModel.MSD_6206;

                case "MSD-6208":
                    return ProductModel.MSD_6208;

                case "DALSAVEL-12UHD":
                    return ProductModel.DALSAVEL_12UHD;

                case "DALSAVEL-32UHD":
                    return ProductModel.DALSAVEL_32UHD;

                case "DALSAVEL-16":
                    return ProductModel.DALSAVEL_16;

                case "DALSAVEL-32":
                    return ProductModel.DALSAVEL_32;

                case "DALSAVEL-64":
                    return ProductModel.DALSAVEL_64;

                case "DFS-01UHD":
                    return ProductModel.DFS_01UHD;

                case "DFS-01HD":
                    return ProductModel.DFS_01HD;

                case "MSD-402":
                    return ProductModel.MSD_402;

                case "MSD-804FD":
                    return ProductModel.MSD_804FD;

                case "MSD-5401":
                    return ProductModel.MSD_5401;

                case "MSD-5402":
                    return ProductModel.MSD_5402;

                case "MSD-5403":
                    return ProductModel.MSD_5403;

                case "MSD-5404":
                    return ProductModel.MSD_5404;

                case "MSD-7201":
                    return ProductModel.MSD_7201;

                case "MSD-7202":
                    return ProductModel.MSD_7202;

                case "MSD-7203":
                    return ProductModel.MSD_7203;

                case "MSD-7204":
                    return ProductModel.MSD_7204;

                // Strings that are hyphenated forms of an enum name but have no case of their own
                // still parse, because the default branch swaps hyphens for underscores before
                // calling Enum.Parse.
                case "IMP-400UHD":
                    return ProductModel.IMP_400UHD;

                case "MSD-701AMP":
                    return ProductModel.MSD_701AMP;

                case "MSD-S51":
                    return ProductModel.MSD_S51;

                case "MSD-S52":
                    return ProductModel.MSD_S52;

                case "MSD_S71":
                    return ProductModel.MSD_S71;

                case "MSD_S72":
                    return ProductModel.MSD_S72;

                case "VAC-S12U":
                    return ProductModel.VAC_S12U;

                case "VAC-S14U":
                    return ProductModel.VAC_S14U;

                case "VAC-S16U":
                    return ProductModel.VAC_S16U;

                case "VAC-S18U":
                    return ProductModel.VAC_S18U;

                case "IMP_S21U":
                    return ProductModel.IMP_S21U;

                case "IMP_S41U":
                    return ProductModel.IMP_S41U;

                case "IMP_V31U":
                    return ProductModel.IMP_V31U;

                case "ICP-9401":
                    return ProductModel.ICP_9401;

                case "HDC-TR121UHD":
                    return ProductModel.HDC_TR121UHD;

                case "HDC-TH221UHD":
                    return ProductModel.HDC_TH221UHD;

                case "HDC-TH421UHD":
                    return ProductModel.HDC_TH421UHD;

                case "HDC-RH221UHD":
                    return ProductModel.HDC_RH221UHD;

                case "HDC-RH421UHD":
                    return ProductModel.HDC_RH421UHD;

                case "ICP-401UHD":
                    return ProductModel.ICP_401UHD;

                case "NJR-CTB":
                    return ProductModel.NJR_CTB;

                case "DALSAVEL-S16":
                    return ProductModel.DALSAVEL_S16;

                case "DALSAVEL-S16U":
                    return ProductModel.DALSAVEL_S16U;

                case "DALSAVEL-S32":
                    return ProductModel.DALSAVEL_S32;

                case "DALSAVEL-S32U":
                    return ProductModel.DALSAVEL_S32U;

                case "DALSAVEL-S08":
                    return ProductModel.DALSAVEL_S08;

                case "DALSAVEL-S08U":
                    return ProductModel.DALSAVEL_S08U;
                case "DALSAVEL-S64":
                    return ProductModel.DALSAVEL_S64;

                case "DALSAVEL-S64U":
                    return ProductModel.DALSAVEL_S64U;

                // Enum.Parse is called without ignoreCase, so "msd-ex32" becomes "msd_ex32" and
                // throws, and it also accepts a plain number string such as "3", giving the model
                // with that underlying value.
                default:
                    // Any other text has its hyphens turned into underscores and is parsed as an
                    // enum name. Unknown text throws ArgumentException, and a null text throws
                    // NullReferenceException from Replace.
                    return (ProductModel)System.Enum.Parse(typeof(ProductModel), text.Replace("-", "_"));
            }
        }

        /// <summary>
        /// 指定した型式の入力数を返します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>指定した型式の入力数．指定した型式がスイッチャーやVSCではない場合は0を返します．</returns>
		public static int Input(this ProductModel model)
        {
            // Any model that is not listed keeps 0 inputs.
            int inputValue = 0;

            // Input and Output list the same fifteen models, so a model added to only one of them
            // reports 0 from the other.
            switch (model)
            {
                // The four MSD-62 models all have 8 inputs; Output is where they differ.
                case ProductModel.MSD_6203:
                    inputValue = 8;

                    break;

                case ProductModel.MSD_6204:
                    inputValue = 8;

                    break;

                case ProductModel.MSD_6206:
                    inputValue = 8;

                    break;

                case ProductModel.MSD_6208:
                    inputValue = 8;

                    break;

                case ProductModel.MSD_EX32:
                    inputValue = 32;

                    break;

                case ProductModel.DFS_01HD:
                    inputValue = 1;

                    break;

                case ProductModel.DFS_01UHD:
                    inputValue = 1;

                    break;

                // For the DALSAVEL-S models the count follows the number in the name, and the U
                // variant matches its plain twin, so S08 and S08U both give 8.
                case ProductModel.DALSAVEL_S16:
                    inputValue = 16;

                    break;

                case ProductModel.DALSAVEL_S16U:
                    inputValue = 16;

                    break;

                case ProductModel.DALSAVEL_S32:
                    inputValue = 32;

                    break;

                case ProductModel.DALSAVEL_S32U:
                    inputValue = 32;

                    break;

                case ProductModel.DALSAVEL_S08:
                    inputValue = 8;

                    break;

                case ProductModel.DALSAVEL_S08U:
                    inputValue = 8;
                    break;
                case ProductModel.DALSAVEL_S64:
                    inputValue = 64;

                    break;

                case ProductModel.DALSAVEL_S64U:
                    inputValue = 64;

                    break;
            }

			// inputValue keeps 0 for the VAC, IMP, HDC and other models that no case names.
			return inputValue;
		}

        /// <summary>
        /// 指定した型式の出力数を返します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>指定した型式の出力数．指定した型式がスイッチャーやVSCではない場合は0を返します．</returns>
        public static int Output(this ProductModel model)
        {
            // Any model that is not listed keeps 0 outputs.
            int outputValue = 0;

            // Apart from the MSD-62 series, each model listed here gets the same figure as from
            // Input, so EX32 is 32 by 32 and DFS-01HD is 1 by 1.
            switch (model)
            {
                // In this series the output count equals the last digit of the model number, so
                // MSD-6203 is 8 inputs by 3 outputs and MSD-6208 is 8 by 8.
                case ProductModel.MSD_6203:
                    outputValue = 3;

                    break;

                case ProductModel.MSD_6204:
                    outputValue = 4;

                    break;

                case ProductModel.MSD_6206:
                    outputValue = 6;

                    break;

                case ProductModel.MSD_6208:
                    outputValue = 8;

                    break;

                // MSD-EX32 gives 32 here and 32 from Input and PresetMemory as well.
                case ProductModel.MSD_EX32:
                    outputValue = 32;

                    break;

                case ProductModel.DFS_01HD:
                    outputValue = 1;

                    break;

                case ProductModel.DFS_01UHD:
                    outputValue = 1;

                    break;

                case ProductModel.DALSAVEL_S16:
                    outputValue = 16;

                    break;

                case ProductModel.DALSAVEL_S16U:
                    outputValue = 16;

                    break;

                case ProductModel.DALSAVEL_S32:
                    outputValue = 32;

                    break;

                case ProductModel.DALSAVEL_S32U:
                    outputValue = 32;

                    break;

                case ProductModel.DALSAVEL_S08:
                    outputValue = 8;

                    break;

                case ProductModel.DALSAVEL_S08U:
                    outputValue = 8;

                    break;

                case ProductModel.DALSAVEL_S64:
                    outputValue = 64;

                    break;
                case ProductModel.DALSAVEL_S64U:
                    outputValue = 64;

                    break;
            }

            return outputValue;
        }

        /// <summary>
        /// 指定した型式のファン数を返します．
        /// </summary>
        public static int Fan(this ProductModel model)
        {
            // Only the DALSAVEL-S models have a fan count; every other model returns 0.
            int fanValue = 0;

            // The U and plain variants share a figure: S08 and S16 give 4, S32 gives 5 and S64
            // gives 10.
            switch (model)
            {
                case ProductModel.DALSAVEL_S16:
                    fanValue = 4;

                    break;

                case ProductModel.DALSAVEL_S16U:
                    fanValue = 4;

                    break;

                case ProductModel.DALSAVEL_S32:
                    fanValue = 5;

                    break;

                case ProductModel.DALSAVEL_S32U:
                    fanValue = 5;

                    break;

                case ProductModel.DALSAVEL_S08:
                    fanValue = 4;

                    break;

                case ProductModel.DALSAVEL_S08U:
                    fanValue = 4;

                    break;

                // The S64 pair has the most fans, 10, which is twice the S32 figure of 5.
                case ProductModel.DALSAVEL_S64:
                    fanValue = 10;

                    break;
                case ProductModel.DALSAVEL_S64U:
                    fanValue = 10;

                    break;
            }

            // fanValue is never changed for a model outside the eight DALSAVEL-S cases, so the
            // MSD-62 and DFS models get 0 here even though other counts are set for them.
            return fanValue;
        }

        /// <summary>
        /// 指定した型式のプリセットメモリ数を返します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>指定した型式のプリセットメモリ数．指定した型式がスイッチャーではない場合は0を返します．</returns>
        public static int PresetMemory(this ProductModel model)
        {
            // Any model that is not listed keeps 0.
            int presetMemory = 0;

            // MSD-62 models give 12, MSD-EX32 gives 32, the DFS models give 16 and the DALSAVEL-S
            // models give 32.
            switch (model)
            {
                // The four MSD-62 cases repeat the same value of 12 in separate cases rather than
                // stacking labels.
                case ProductModel.MSD_6203:
                    presetMemory = 12;

                    break;

                case ProductModel.MSD_6204:
                    presetMemory = 12;

                    break;

                case ProductModel.MSD_6206:
                    presetMemory = 12;

                    break;

                case ProductModel.MSD_6208:
                    presetMemory = 12;

                    break;

                case ProductModel.MSD_EX32:
                    presetMemory = 32;

                    break;

                // Both DFS models give 16, matching each other as they do in Input and Output.
                case ProductModel.DFS_01HD:
                    presetMemory = 16;

                    break;

                case ProductModel.DFS_01UHD:
                    presetMemory = 16;

                    break;

                // Stacked case labels share the one assignment below, so all eight DALSAVEL-S
                // models give 32.
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S32U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S64:
                    presetMemory = 32;
                    break;
            }

            // presetMemory is 0 for every model not named above.
            return presetMemory;
        }

        /// <summary>
        /// 指定した型式のクロスポイントメモリ数を返します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>指定した型式のクロスポイントメモリ数．指定した型式がスイッチャーではない場合は0を返します．</returns>
        public static int CrossPointMemory(this ProductModel model)
        {
            // Only the DALSAVEL-S models have crosspoint memory; every other model returns 0.
            int crosspointMemory = 0;

            // The same eight stacked labels are used here as in PresetMemory for the DALSAVEL-S
            // group.
            switch (model)
            {
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                    // The figure is 32, the same one that PresetMemory gives for these models.
                    crosspointMemory = 32;
                    break;
            }

            // The MSD-62, EX32 and DFS models, which have preset memory, still get 0 here.
            return crosspointMemory;
        }

        /// <summary>
        /// 指定した型式のオーディオボードの数を返します．
        /// </summary>
        /// <returns>オーディオボードの数</returns>
        public static int AudioBoardCount(this ProductModel model)
        {
            // The DALSAVEL-S64 and DALSAVEL-S64U have two audio boards, the other DALSAVEL-S models have one, and
            // every other model has 0.
            int num = 0;
            // The DFS models, which appear in most other methods, fall through with 0 here.
            switch (model)
            {
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    num = 1;
                    break;
                // The S64 pair is the only case with 2.
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                    num = 2;
                    break;
            }
            // num is 0 for every model not named in either group.
            return num;
        }

        /// <summary>
        /// 指定した型式のバックアップメモリの種類数を返します．
        /// </summary>
        /// <returns>バックアップメモリの種類数</returns>
        public static int BackupMemoryTypeCount(this ProductModel model)
        {
            // The DFS models have 10 backup memory types, the DALSAVEL-S models have 16, and every
            // other model has 0.
            int num = 0;
            // The MSD-62 and EX32 models, which have preset memory, get 0 here.
            switch (model)
            {
                // Both DFS models give 10, fewer than the 16 of the DALSAVEL-S group below.
                case ProductModel.DFS_01HD:
                case ProductModel.DFS_01UHD:
                    num = 10;
                    break;
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    num = 16;
                    break;
            }
            // The method only returns 0, 10 or 16.
            return num;
        }

        /// <summary>
        /// 指定した型式が自動設定の場合の解像度の種類を返します
        /// </summary>
        /// <returns>解像度の種類</returns>
        public static ResolutionType DefaultTypeInAuto(this ProductModel model)
        {
            // For the DFS-01UHD this returns the 4096-wide 2160p type, while
            // DefaultResolutionByAuto returns HD2160p_59.
            switch (model)
            {
                // The DFS-01HD and every DALSAVEL-S model get the same 1080p type, so only
                // DFS-01UHD has a distinct result.
                case ProductModel.DFS_01HD:
                    return ResolutionType.HD1080p_59;
                case ProductModel.DFS_01UHD:
                    return ResolutionType.HD2160p_4096_59;
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    return ResolutionType.HD1080p_59;
            }

            // Any model that is not listed throws, so check the model before calling.
            throw new System.ArgumentException();
        }

        /// <summary>
        /// 指定した型式が保持する解像度の一覧を返します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <param name="version">バージョン情報</param>
        /// <returns>解像度の一覧</returns>
        public static System.Collections.Generic.List<Resolution> GetResolutionValues(this ProductModel model, string version = "1.00")
        {
            // Each index passed to Create is a table position on the device, so the skipped
            // indexes are gaps that must stay out of the list.
            var values = new System.Collections.Generic.List<Resolution>();

            // The version argument is read only by the DALSAVEL-S branch; the DFS lists ignore it
            // and are the same for any version.
            switch (model)
            {
                // The DFS lists use DALSAVELResolution.Create with two arguments, while the
                // DALSAVEL-S lists below use DALSAVEL2Resolution.Create with a third flag.
                case ProductModel.DFS_01HD:
                    // Index 0 is included, unlike GetResolutionValuesExceptAuto. This gives 0 to
                    // 27 plus 40, 41, 43, 44, 46 and 48, which is 34 entries.
                    for (var i = 0; i <= 49; i++)
                    {
                        // This skips indexes 28 to 39, so the loop jumps from 27 straight to 40.
                        if (27 < i && i < 40) continue;
                        // Within 40 to 49 this drops 42, 45, 47 and 49, leaving 40, 41, 43, 44, 46
                        // and 48.
                        switch (i)
                        {
                            case 42:
                                continue;
                            case 45:
                                continue;
                            case 47:
                                continue;
                            case 49:
                                continue;
                        }
                        // Kept indexes are passed unchanged, so list position and index part
                        // company after 27; position 28 holds index 40 and position 33 holds index
                        // 48.
                        values.Add(DALSAVELResolution.Create(model, i));
                    }
                    // The list is returned here, so the throw at the end of the method is only
                    // reached by models with no case.
                    return values;
                case ProductModel.DFS_01UHD:
                    // This gives 0 to 27, then 30, then 40 to 49, which is 39 entries.
                    for (var i = 0; i <= 49; i++)
                    {
                        // This skips 28 and 29, which keeps index 30 where the DFS-01HD list has a
                        // gap.
                        if (27 < i && i < 30) continue;
                        // This skips 31 to 39, so after 30 the next kept index is 40.
                        if (30 < i && i < 40) continue;
                        // Position 28 holds index 30 and position 29 holds index 40, and all ten
                        // indexes from 40 to 49 are kept.
                        values.Add(DALSAVELResolution.Create(model, i));
                    }
                    // The DFS-01UHD list is five entries longer than the DFS-01HD one because of
                    // index 30 and the four indexes 42, 45, 47 and 49.
                    return values;

                // All eight models share one table; the model is only passed on to Create.
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    {
                        // Only versions above 1.05 get the larger table, and exactly 1.05 still
                        // gets the older one.
                        var ver = VersionHelper.ConvertValue(version);
                        // The same 1.05 threshold is used in Get2KResolutionValues, so the full
                        // and 2K lists switch tables at the same version.
                        if (1.05 < ver)
                        {
                            // This gives 1, 3 to 27, 33, 35, 37, 50 to 57 and 60 to 67, which is
                            // 45 entries.
                            for (var i = 1; i <= 67; i++)
                            {
                                // Index 2 is skipped in both tables and the loop starts at 1, so
                                // position 0 holds index 1 and position 1 holds index 3.
                                if (i == 2) continue;
                                // This skips 28 to 32, so the first index after 27 is 33.
                                if (27 < i && i < 33) continue;
                                // Dropping 34 and 36 leaves only the odd indexes 33, 35 and 37 in
                                // that stretch.
                                switch (i)
                                {
                                    case 34:
                                        continue;
                                    case 36:
                                        continue;
                                }
                                // This skips 38 to 49, so after 37 the list goes on at 50.
                                if (37 < i && i < 50) continue;
                                // This skips 58 and 59, so 50 to 57 and 60 to 67 are kept as two
                                // runs of eight.
                                if (57 < i && i < 60) continue;

                                // Every call in this file passes false as the third argument.
                                values.Add(DALSAVEL2Resolution.Create(model, i, false));
                            }
                        }
                        else
                        {
                            // This gives 1, 3 to 27, 50, 52, 53, 55, 56, 60, 62, 63, 65 and 66,
                            // which is 36 entries.
                            for (var i = 1; i <= 66; i++)
                            {
                                // The older table starts the same way as the newer one, with 1 and
                                // then 3 onward.
                                if (i == 2) continue;
                                // This skips 28 to 49, so the older table has none of 33, 35 and
                                // 37 that the newer table keeps.
                                if (27 < i && i < 50) continue;
                                // Within 50 to 56 this drops 51 and 54, leaving 50, 52, 53, 55 and
                                // 56.
                                switch (i)
                                {
                                    case 51:
                                        continue;
                                    case 54:
                                        continue;
                                }
                                // This skips 57 to 59, so 57 is absent here though the newer table
                                // keeps it.
                                if (56 < i && i < 60) continue;
                                // Within 60 to 66 this drops 61 and 64, and the loop stops at 66,
                                // so 67 is also absent.
                                switch (i)
                                {
                                    case 61:
                                        continue;
                                    case 64:
                                        continue;
                                }
                                // With 36 entries against 45, the older table is nine shorter than
                                // the newer one.
                                values.Add(DALSAVEL2Resolution.Create(model, i, false));
                            }
                        }
                    }
                    // The same list object built in either branch is returned; no copy is made.
                    return values;
            }

            // Any model that is not listed throws ArgumentException.
            throw new System.ArgumentException();
        }

        /// <summary>
        /// 指定した型式が保持する解像度の一覧を返します
        /// </summary>
        /// <returns>解像度の一覧</returns>
        public static System.Collections.Generic.List<Resolution> Get2KResolutionValues(this ProductModel model, string version = "1.00")
        {
            // Only the DALSAVEL-S models reach the loops; every other model throws from the
            // default branch below.
            var values = new System.Collections.Generic.List<Resolution>();

            switch (model)
            {
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    {
                        // This reads the version in the same way, with the same threshold, as
                        // GetResolutionValues.
                        var ver = VersionHelper.ConvertValue(version);
                        if (1.05 < ver)
                        {
                            // This gives 1 and 3 to 27 without 18 and 19, which is 24 entries, and
                            // the three lines after it bring the total to 27.
                            for (var i = 1; i <= 27; i++)
                            {
                                // Index 2 is skipped here as it is in the full list, so position 0
                                // holds index 1.
                                if (i == 2) continue;
                                switch (i)
                                {
                                    // Indexes 18 and 19 are in the full list for this version but
                                    // are left out of the 2K list.
                                    case 18:
                                        continue;
                                    case 19:
                                        continue;
                                }
                                // Every entry in the newer 2K list is also in the newer full list,
                                // which differs only by 18, 19 and the indexes above 37.
                                values.Add(DALSAVEL2Resolution.Create(model, i, false));
                            }
                            // These three are added after the loop, so they come last and in the
                            // same ascending order as in the full list.
                            values.Add(DALSAVEL2Resolution.Create(model, 33, false));
                            values.Add(DALSAVEL2Resolution.Create(model, 35, false));
                            values.Add(DALSAVEL2Resolution.Create(model, 37, false));
                        }
                        else
                        {
                            // Before version 1.05, only the 24 entries from this loop are
                            // returned.
                            for (var i = 1; i <= 27; i++)
                            {
                                if (i == 2) continue;
                                switch (i)
                                {
                                    case 18:
                                        continue;
                                    case 19:
                                        continue;
                                }
                                values.Add(DALSAVEL2Resolution.Create(model, i, false));
                            }
                        }
                    }
                    // Both branches fall out of the switch here and return the list below.
                    break;
                default:
                    // Only the DALSAVEL-S models have a 2K list; every other model throws
                    // ArgumentException.
                    throw new System.ArgumentException();
            }

            // For any DALSAVEL-S model the result has 27 entries on the newer table and 24 on the
            // older one.
            return values;
        }

        /// <summary>
        /// 指定した型式がオートを除いた解像度の一覧を返します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <param name="version">バージョン情報</param>
        /// <returns>解像度の一覧</returns>
        public static System.Collections.Generic.List<Resolution> GetResolutionValuesExceptAuto(this ProductModel model, string version = "1.00")
        {
            // The result is built by its own loops for the DFS models and by trimming
            // GetResolutionValues for the DALSAVEL-S models.
            var values = new System.Collections.Generic.List<Resolution>();

            switch (model)
            {
                case ProductModel.DFS_01HD:
                    // The loop starts at 1, so index 0 is left out of the list that
                    // GetResolutionValues gives.
                    for (var i = 1; i <= 49; i++)
                    {
                        // The same gaps as in GetResolutionValues are skipped, 28 to 39 and then
                        // 42, 45, 47 and 49.
                        if (27 < i && i < 40) continue;
                        switch (i)
                        {
                            case 42:
                                continue;
                            case 45:
                                continue;
                            case 47:
                                continue;
                            case 49:
                                continue;
                        }
                        // Starting at 1 leaves 33 entries, one fewer than the 34 of the full list.
                        values.Add(DALSAVELResolution.Create(model, i));
                    }
                    return values;
                // The DFS-01UHD branch likewise starts at 1 and keeps the same gaps, giving 38
                // entries against 39.
                case ProductModel.DFS_01UHD:
                    for (var i = 1; i <= 49; i++)
                    {
                        if (27 < i && i < 30) continue;
                        if (30 < i && i < 40) continue;
                        // Position 0 holds index 1 here, while in the full list it holds index 0.
                        values.Add(DALSAVELResolution.Create(model, i));
                    }
                    return values;

                // Unlike the DFS branches, these models take the version into account through
                // GetResolutionValues.
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    // This uses the table for the version the caller passes, and
                    // drops its first entry, index 1.
                    var resolutions = GetResolutionValues(model, version);
                    // GetResolutionValues returns a newly built list whose first entry is index 1,
                    // so removing position 0 leaves 44 entries on the newer table and 35 on the
                    // older one.
                    resolutions.RemoveAt(0);
                    // AddRange copies the remaining entries into values, in the same order.
                    values.AddRange(resolutions);
                    return values;
            }

            // Only models with a case above avoid this exception; the set matches the one
            // GetResolutionValues accepts.
            throw new System.ArgumentException();
        }

        /// <summary>
        /// EDID DATA VALUEとテーブルの値を
        /// ペアにしたディクショナリを返します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns></returns>
        public static System.Collections.Generic.Dictionary<int, int> GetEDIDDataValueTable(this ProductModel model)
        {
            // Keys are list positions and values are table values, so callers can turn a position
            // into the value it stands for.
            var table = new System.Collections.Generic.Dictionary<int, int>();
            // The index only advances when an entry is added, so the keys run from 0 with no gaps
            // and a skipped table value leaves no hole.
            var index = 0;
            // tableValue is reset on each step before it is added, so its starting 0 is never
            // added on its own.
            var tableValue = 0;

            // The set of accepted models is the same as for GetResolutionValues and
            // DefaultResolutionByAuto.
            switch (model)
            {
                case ProductModel.DFS_01UHD:
                    // Keys 0 to 23 map to themselves, and keys 24 to 29 map to 40 to 45.
                    for (var i = 0; i <= 23; i++)
                    {
                        tableValue = i;
                        // Dictionary.Add throws on a duplicate key, and index advancing after each
                        // Add keeps every key new.
                        table.Add(index, tableValue);
                        index++;
                    }
                    // The loop counts 0 to 5 and adds 40, so keys 24 to 29 get 40 to 45 and the
                    // table has 30 entries.
                    for (var i = 0; i <= 5; i++)
                    {
                        // For example, key 26 is the third pass of this loop and gets 2 plus 40,
                        // which is 42.
                        tableValue = i + 40;
                        table.Add(index, tableValue);
                        index++;
                    }
                    return table;

                case ProductModel.DFS_01HD:
                    // Keys 0 to 23 map to themselves, then key 24 maps to 40 and key 25 maps to
                    // 43.
                    for (var i = 0; i <= 23; i++)
                    {
                        tableValue = i;
                        table.Add(index, tableValue);
                        index++;
                    }
                    // The DFS-01HD table stops at 26 entries, keys 0 to 25.
                    table.Add(index, 40);
                    index++;
                    table.Add(index, 43);
                    // Returning here keeps this case from falling into the DALSAVEL-S cases.
                    return table;

                // Three more identity entries than the DFS models, keys 0 to 26, come before the
                // 40 range.
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    // Keys 0 to 26 map to themselves, and keys 27 to 32 map to 40 to 45.
                    for (var i = 0; i <= 26; i++)
                    {
                        tableValue = i;
                        table.Add(index, tableValue);
                        index++;
                    }
                    // This loop counts the table values themselves from 40 to 45, and keys follow
                    // on from 27.
                    for (var i = 40; i <= 45; i++)
                    {
                        // For the DALSAVEL-S64U, values 42 and 45 are left out, so keys 27 to 30 map to
                        // 40, 41, 43 and 44.
                        if (model == ProductModel.DALSAVEL_S64U)
                        {
                            switch (i)
                            {
                                case 42:
                                    continue;
                                case 45:
                                    continue;
                            }
                        }
                        // A skipped value never reaches this line, so its key is given to the next
                        // kept value; for the S64U, key 29 gets 43.
                        tableValue = i;
                        table.Add(index, tableValue);
                        index++;
                    }
                    // The table has 33 entries for seven of these models and 31 for the S64U.
                    return table;
            }

            // Any model that is not listed throws ArgumentException.
            throw new System.ArgumentException();
        }

        /// <summary>
        /// 指定した型式が自動設定の場合の解像度を返します
        /// </summary>
        /// <param name="model">ProductModel</param>
        /// <returns>解像度</returns>
        public static ResolutionType DefaultResolutionByAuto(this ProductModel model)
        {
            // The case set is the same as in DefaultTypeInAuto and the results agree for every
            // model but DFS-01UHD.
            switch (model)
            {
                // Both DFS-01HD and the DALSAVEL-S group resolve to HD1080p_59, so only DFS-01UHD
                // gets a 2160p value here.
                case ProductModel.DFS_01HD:
                    return ResolutionType.HD1080p_59;
                case ProductModel.DFS_01UHD:
                    return ResolutionType.HD2160p_59;
                case ProductModel.DALSAVEL_S16:
                case ProductModel.DALSAVEL_S16U:
                case ProductModel.DALSAVEL_S08:
                case ProductModel.DALSAVEL_S08U:
                case ProductModel.DALSAVEL_S64:
                case ProductModel.DALSAVEL_S64U:
                case ProductModel.DALSAVEL_S32:
                case ProductModel.DALSAVEL_S32U:
                    return ResolutionType.HD1080p_59;
            }

            // Any model that is not listed throws ArgumentException.
            throw new System.ArgumentException();
        }

        #region PINコントロール

        /// <summary>
        /// 指定した型式でのPINコントロール設定を取得します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <param name="value">設定値</param>
        /// <returns>PINコントロール設定</returns>
        public static System.Collections.Generic.KeyValuePair<string, int> GetPinControl(this ProductModel model, int value)
        {
            // The entry is found by its numeric value, so value 5 gives "CONTACT CLOSURE 2 CH2"
            // paired with 5.
            switch (model)
            {
                // The four MSD-62 models all read the same list, so the model does not change the
                // result among them.
                case ProductModel.MSD_6203:
                case ProductModel.MSD_6204:
                case ProductModel.MSD_6206:
                case ProductModel.MSD_6208:
                    // A value with no entry in the list, that is anything outside 1 to 9, makes
                    // First throw InvalidOperationException.
                    return GetPinControlsMSD62Series().First(s => s.Value == value);
            }

            // Only the MSD-62 series has pin control settings; every other model throws.
            throw new System.ArgumentException();
        }

        /// <summary>
        /// MSD-62シリーズが保持するPINコントロール設定の一覧を取得する．
        /// </summary>
        /// <returns></returns>
        public static System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<string, int>> GetPinControlsMSD62Series()
        {
            // A new list is built on each call, so a caller can change it without affecting other
            // callers.
            return new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<string, int>>()
            {
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 1 CH1", 1),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 1 CH2", 2),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 1 CH3", 3),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 2 CH1", 4),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 2 CH2", 5),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 2 CH3", 6),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 3 CH1", 7),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 3 CH2", 8),
                new System.Collections.Generic.KeyValuePair<string,int>("CONTACT CLOSURE 3 CH3", 9),
            };
        }

        #endregion PINコントロール

        #region 型式ごとのポート番号取得

        /// <summary>
        /// 指定した型式での、CECポート番号を取得します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>SultanポートNo．</returns>
        public static int GetCECPortNumber(this ProductModel model)
        {
            // The returned number is the same for all four MSD-62 models.
            switch (model)
            {
                case ProductModel.MSD_6203:
                case ProductModel.MSD_6204:
                case ProductModel.MSD_6206:
                case ProductModel.MSD_6208:
                    // With the constant from GetCECPortNumberMSD62Series, each of these models
                    // gets 4096.
                    return GetCECPortNumberMSD62Series();
            }

            // Only the MSD-62 series has a CEC port; every other model throws.
            throw new System.ArgumentException();
        }

        /// <summary>
        /// 指定した型式での、TALLYポート番号を取得します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>SultanポートNo．</returns>
        public static int GetTallyPortNumber(this ProductModel model)
        {
            // This follows the same shape as GetCECPortNumber, with the same four models accepted.
            switch (model)
            {
                case ProductModel.MSD_6203:
                case ProductModel.MSD_6204:
                case ProductModel.MSD_6206:
                case ProductModel.MSD_6208:
                    // Each of these models gets 2048, half the CEC port number.
                    return GetTallyPortNumberMSD62Series();
            }

            // Only the MSD-62 series has a TALLY port; every other model throws.
            throw new System.ArgumentException();
        }

        #region CEC

        /// <summary>
        /// MSD-62Series指定時の、CECポート番号を取得します．
        /// </summary>
        /// <returns></returns>
        public static int GetCECPortNumberMSD62Series()
        {
            // The hex value 0x1000 gives 4096.
            return System.Convert.ToInt32("1000", 16);
        }

        /// <summary>
        /// MSD-62Series指定時の、TALLYポート番号を取得します．
        /// </summary>
        /// <returns></returns>
        public static int GetTallyPortNumberMSD62Series()
        {
            // The hex value 0x800 gives 2048.
            return System.Convert.ToInt32("800", 16);
        }

        #endregion CEC

        #endregion 型式ごとのポート番号取得

        #region 型式の判定

        /// <summary>
        /// 指定した型式が NJR シリーズか取得します．
        /// </summary>
        /// <param name="model">型式</param>
        /// <returns>真理値</returns>
        public static bool IsNJRSeries(this ProductModel model)
        {
            // For a value with no enum name, ToString gives digits, which cannot contain "NJR_",
            // so the result is false. IndexOf finds "NJR_" anywhere in the name, not only at the
            // start.
            var modelName = model.ToString();
            // NJR_CTB contains "NJR_" but is counted as outside the series.
            if (modelName == ProductModel.NJR_CTB.ToString()) return false;
            // The check runs on the enum name, not on the display name from ToID.
            return 0 <= modelName.IndexOf(@"NJR_");
        }

        #endregion 型式の判定
    }
}
