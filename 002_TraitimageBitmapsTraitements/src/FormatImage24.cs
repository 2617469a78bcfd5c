/*
 * Applies a median filter in place to a bitmap handled as 24-bit pixels. Median first builds a
 * copy padded by n pixels on each side with mirrored borders, so every (2n+1)-square window around
 * an image pixel lies inside that copy. For each pixel it gathers the window's three byte channels
 * into arrays, takes each channel's median with quick_select, and writes it into the original
 * bitmap. Reading from the copy while writing to the original keeps already filtered pixels out of
 * later windows.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;

namespace Traitimage.Bitmaps.Traitements
{
    public class FormatImage24
    {
        public unsafe static void Median(Bitmap bitmap, int n)
        {
            Bitmap bitmapMirror = CreateBitmapWithMirrorForN(bitmap, n);
            // The window holds (2n+1)^2 samples, for example 9 for n=1 and 25 for n=2; the three
            // arrays are reused and overwritten for every pixel.
            int windowSize = (int)Math.Pow(n * 2 + 1, 2);
            byte[] tabR = new byte[windowSize];
            byte[] tabG = new byte[windowSize];
            byte[] tabB = new byte[windowSize];
            int width = bitmapMirror.Width;
            int height = bitmapMirror.Height;
            int widthBitmap = bitmap.Width;
            int heightBitmap = bitmap.Height;
            BitmapData bmpDataBitmapOrigine = bitmap.LockBits(new Rectangle(0, 0, widthBitmap, heightBitmap), ImageLockMode.ReadWrite, PixelFormat.Format24bppRgb);
            BitmapData bmpData = bitmapMirror.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.ReadWrite, PixelFormat.Format24bppRgb);
            byte* bitmapPtrPixelOrigine = (byte*)bmpDataBitmapOrigine.Scan0;
            // Starts at padded row n, column n, which holds the copy of the original's top-left
            // pixel; both bitmaps are locked in the same 24-bit format, so 3 bytes step one pixel.
            byte* bitmapPtrPixel = (byte*)bmpData.Scan0 + bmpData.Stride * n + 3*n;
            int indiceTableau = 0;
            int indicePixelBitmap = 0;
            int stride = bmpData.Stride;

            // For 24-bit rows padded to a multiple of 4 bytes, the padding equals width % 4: a
            // width of 5 gives 15 data bytes and 1 padding byte in a 16-byte stride.
            int finRetirerDroit = width % 4;
            int finRetirerDroitOrigine = widthBitmap % 4;

            for (int i = n; i < height - n; i++)
            {
                for (int j = n; j < width - n; j++)
                {
                    for (int x = -n; x < n + 1; x++)
                    {
                        for (int y = -n; y < n + 1; y++)
                        {
                            // Each (x, y) offset maps to a distinct slot from 0 to windowSize-1. x
                            // moves across columns and y across rows, and both can be negative
                            // because the pointer sits at the window centre.
                            indiceTableau = (y + n) * (2 * n + 1) + (x + n);
                            indicePixelBitmap = x * 3 + y * stride;
                            tabR[indiceTableau] = bitmapPtrPixel[indicePixelBitmap];
                            tabG[indiceTableau] = bitmapPtrPixel[indicePixelBitmap + 1];
                            tabB[indiceTableau] = bitmapPtrPixel[indicePixelBitmap + 2];
                        }
                    }
                    // quick_select reorders the arrays, which does no harm because they are
                    // refilled for the next pixel.
                    bitmapPtrPixelOrigine[0] = quick_select(tabR, windowSize);
                    bitmapPtrPixelOrigine[1] = quick_select(tabG, windowSize);
                    bitmapPtrPixelOrigine[2] = quick_select(tabB, windowSize);

                    bitmapPtrPixelOrigine += 3;
                    bitmapPtrPixel += 3;
                }
                bitmapPtrPixelOrigine += finRetirerDroitOrigine;
                // After the last column the pointer sits at the right border; skipping the row
                // padding plus n right and n left border pixels lands on column n of the next row.
                bitmapPtrPixel += finRetirerDroit + 2*n*3;

            }
            bitmap.UnlockBits(bmpDataBitmapOrigine);
            bitmapMirror.UnlockBits(bmpData);
            bitmapMirror.Dispose();
        }

        /// <summary>
        /// Returns the element at index (n-1)/2 after partial sorting, which is the exact median
        /// for odd sizes such as 9 or 25; tab is reordered in place. Each pass orders low, middle
        /// and high, puts the middle of those three at tab[low] as the pivot, partitions, and keeps
        /// only the side holding the median index.
        /// </summary>
        private static byte quick_select(byte[] tab, int n)
        {
            int low = 0;

            int high = n - 1;
            int median = (low + high) / 2;

            while (true)
            {
                if (high <= low)
                {
                    return tab[median];
                }
                if (high == low + 1)
                {
                    if (tab[low] > tab[high])
                    {
                        inversion(ref tab[low], ref tab[high]);
                    }
                    return tab[median];
                }
                int middle = (low + high) / 2;
                if (tab[middle] > tab[high])
                {
                    inversion(ref tab[middle], ref tab[high]);
                }
                if (tab[low] > tab[high])
                {
                    inversion(ref tab[low], ref tab[high]);
                }
                if (tab[middle] > tab[low])
                {
                    inversion(ref tab[middle], ref tab[low]);
                }
                // tab[low+1] now holds a value not above the pivot, which stops the hh scan before
                // it leaves the range; tab[high] is not below the pivot and stops the ll scan.
                inversion(ref tab[middle], ref tab[low + 1]);
                int ll = low + 1;
                int hh = high;

                while (true)
                {
                    do
                    {
                        ll++;
                    } while (tab[low] > tab[ll]);
                    do
                    {
                        hh--;
                    } while (tab[hh] > tab[low]);
                    if (hh < ll)
                    {
                        break;
                    }
                    inversion(ref tab[ll], ref tab[hh]);
                }

                // Puts the pivot at hh, its final sorted position; if hh equals median, both
                // bounds move past it and the next pass returns tab[median].
                inversion(ref tab[low], ref tab[hh]);
                if (hh <= median)
                {
                    low = ll;
                }
                if (hh >= median)
                {
                    high = hh - 1;
                }
            }
        }

        private static void inversion(ref byte a, ref byte b)
        {
            byte aux = a;
            a = b;
            b = aux;
        }

        public unsafe static Bitmap CreateBitmapWithMirrorForN(Bitmap bitmap, int n)
        {

            // The copy is n pixels larger on each side; passing the size to DrawImage draws the
            // source at its pixel dimensions in the centre.
            Bitmap bitmapCopie = new Bitmap(bitmap.Width + n * 2, bitmap.Height + n * 2);
            using (Graphics g = Graphics.FromImage(bitmapCopie))
                g.DrawImage(bitmap, n, n, bitmap.Width, bitmap.Height);
            int width = bitmap.Width;
            int heightCopie = bitmapCopie.Height;

            int widthCopie = bitmapCopie.Width;
            BitmapData bmpData = bitmapCopie.LockBits(new Rectangle(0, 0, widthCopie, heightCopie), ImageLockMode.ReadWrite, PixelFormat.Format24bppRgb);

            byte* bitmapPtr = (byte*)bmpData.Scan0;
            int stride = bmpData.Stride;
            int indicePixelBitmap = 0;
            int indicePixelBitmapMirroire = 0;

            // Rows are mirrored first, over the original columns only; the column pass below then
            // copies whole padded columns, which fills the corners from these rows. With n=2, row
            // 1 takes row 3 and row 0 takes row 4, so the edge row is not repeated; the bottom
            // border follows the same pattern.
            for(int y=1; y<=n; y++)
            {
                for(int x=0; x<width; x++)
                {
                    indicePixelBitmap = (x + n) * 3 + (y - 1) * stride;
                    indicePixelBitmapMirroire = (x + n) * 3 + (2 * n - y + 1) * stride;

                    bitmapPtr[indicePixelBitmap] = bitmapPtr[indicePixelBitmapMirroire];
                    bitmapPtr[indicePixelBitmap + 1] = bitmapPtr[indicePixelBitmapMirroire + 1];
                    bitmapPtr[indicePixelBitmap + 2] = bitmapPtr[indicePixelBitmapMirroire + 2];

                    indicePixelBitmap = (x + n) * 3 + (heightCopie - y) * stride;
                    indicePixelBitmapMirroire = (x + n) * 3 + (heightCopie - (2 * n - y + 2)) * stride;
                    bitmapPtr[indicePixelBitmap] = bitmapPtr[indicePixelBitmapMirroire];
                    bitmapPtr[indicePixelBitmap + 1] = bitmapPtr[indicePixelBitmapMirroire + 1];
                    bitmapPtr[indicePixelBitmap + 2] = bitmapPtr[indicePixelBitmapMirroire + 2];
                }
            }

            // With n=2, column 1 takes column 2 and column 0 takes column 3, so here the edge
            // column is repeated; on the right, the first column past the image copies the last
            // image column.
            for (int x = 1; x <= n; x++)
            {
                for (int y = 0; y < heightCopie; y++)
                {
                    indicePixelBitmap = (n - x) * 3 + y * stride;
                    indicePixelBitmapMirroire = (n + x - 1) * 3 + y * stride;

                    bitmapPtr[indicePixelBitmap] = bitmapPtr[indicePixelBitmapMirroire];
                    bitmapPtr[indicePixelBitmap + 1] = bitmapPtr[indicePixelBitmapMirroire + 1];
                    bitmapPtr[indicePixelBitmap + 2] = bitmapPtr[indicePixelBitmapMirroire + 2];

                    indicePixelBitmap = (widthCopie - (n - x + 1)) * 3 + y * stride;
                    indicePixelBitmapMirroire = (widthCopie - (n + x)) * 3 + y * stride;

                    bitmapPtr[indicePixelBitmap] = bitmapPtr[indicePixelBitmapMirroire];
                    bitmapPtr[indicePixelBitmap + 1] = bitmapPtr[indicePixelBitmapMirroire + 1];
                    bitmapPtr[indicePixelBitmap + 2] = bitmapPtr[indicePixelBitmapMirroire + 2];
                }
            }

            bitmapCopie.UnlockBits(bmpData);
            return bitmapCopie;
        }
    }


}
