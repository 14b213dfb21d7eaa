/* Stand-in for the Windows DLL calls that Mono lacks: Gdi32 CreateRoundRectRgn (FormEllipse) builds
   the rounded region through libgdiplus, whose region handle Mono's Region.FromHrgn accepts (it copies
   it), and Gdi32 DeleteObject frees that handle; user32
   ReleaseCapture and SendMessageA (title-bar drag) do nothing and return 0. App.config maps these
   DLLs here for non-Windows only, so Windows keeps the real ones. */
typedef void *GpPath;
typedef void *GpRegion;
int GdipCreatePath(int fillMode, GpPath *path);
int GdipAddPathArc(GpPath path, float x, float y, float width, float height, float startAngle, float sweepAngle);
int GdipClosePathFigure(GpPath path);
int GdipCreateRegionPath(GpPath path, GpRegion *region);
int GdipDeletePath(GpPath path);
int GdipDeleteRegion(GpRegion region);

void *CreateRoundRectRgn(int left, int top, int right, int bottom, int ellipseWidth, int ellipseHeight)
{
    GpPath path;
    GpRegion region = 0;
    float w = right - left, h = bottom - top, ew = ellipseWidth, eh = ellipseHeight;
    GdipCreatePath(0, &path);
    GdipAddPathArc(path, left, top, ew, eh, 180, 90);
    GdipAddPathArc(path, left + w - ew, top, ew, eh, 270, 90);
    GdipAddPathArc(path, left + w - ew, top + h - eh, ew, eh, 0, 90);
    GdipAddPathArc(path, left, top + h - eh, ew, eh, 90, 90);
    GdipClosePathFigure(path);
    GdipCreateRegionPath(path, &region);
    GdipDeletePath(path);
    return region;
}

int DeleteObject(void *obj) { return GdipDeleteRegion(obj) == 0; }

int ReleaseCapture(void) { return 0; }

int SendMessageA(void *hWnd, int msg, int wParam, int lParam) { return 0; }
