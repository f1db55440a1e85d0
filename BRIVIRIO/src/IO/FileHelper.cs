using System.IO;
using System.Linq;

namespace BRIVIRIO.IO {
    public static class FileHelper {
        /// <summary>
        /// False when the path holds a character a path cannot hold: this system's list and the
        /// Windows ones (&lt;&gt;|"*?), so the rule is the same under Mono.
        /// </summary>
        public static bool IsValidFolderName(string path) {
            return path.IndexOfAny(Path.GetInvalidPathChars().Concat("<>|\"*?").ToArray()) < 0;
        }
    }
}
