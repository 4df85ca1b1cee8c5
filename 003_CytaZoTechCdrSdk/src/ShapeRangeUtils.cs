/*
 * Finds the shape in a range with the largest width-times-height area.
 */
using VGCore;

namespace CytaZo.Tech.Cdr.Sdk {
    public class ShapeRangeUtils {
        public static Shape FindBiggestShape(ShapeRange sr) {
            if (sr == null || sr.Count == 0) {
                return null;
            }

            // Sorting by descending area puts the biggest shape first.
            sr.Sort("@shape1.width * @shape1.height > @shape2.width * @shape2.height");

            return sr[1];
        }
    }
}
