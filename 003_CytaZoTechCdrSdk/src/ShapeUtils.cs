/*
 * Scales a shape proportionally so that its width or its height matches a reference shape, keeping
 * its aspect ratio. The width and height methods mirror each other; they differ only in which side
 * sets the ratio.
 */
using System;
using VGCore;

namespace CytaZo.Tech.Cdr.Sdk {
    public class ShapeUtils {
        /// <summary>
        /// Dimensions of the target shape will be adjusted to the width of the
        /// reference shape while maintaining the same aspect ratio.
        /// </summary>
        public static void AdjustToReferenceWidth(Shape targetShape, Shape referenceShape) {
            if (targetShape == null) {
                throw new ArgumentNullException(nameof(targetShape));
            }

            if (referenceShape == null) {
                throw new ArgumentNullException(nameof(referenceShape));
            }

            double refWidth = referenceShape.SizeWidth;
            // Example: a reference width of 10 and a 4x2 target give a ratio of 2.5, so the new
            // size is 10x5.
            double ratio = refWidth / targetShape.SizeWidth;
            double newHeight = targetShape.SizeHeight * ratio;
            targetShape.SetSize(refWidth, newHeight);
        }

        public static void AdjustToReferenceHeight(Shape targetShape, Shape referenceShape) {
            if (targetShape == null) {
                throw new ArgumentNullException(nameof(targetShape));
            }

            if (referenceShape == null) {
                throw new ArgumentNullException(nameof(referenceShape));
            }

            double refHeight = referenceShape.SizeHeight;
            // Example: a reference height of 6 and a 4x3 target give a ratio of 2, so the new size
            // is 8x6.
            double ratio = refHeight / targetShape.SizeHeight;
            double newWidth = targetShape.SizeWidth * ratio;
            targetShape.SetSize(newWidth, refHeight);
        }
    }
}
