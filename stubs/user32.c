/* Stand-in for user32.dll's GetScrollRange and GetScrollPos, which frmTNC declares, under Mono.
 * Mono's Windows Forms draws its own scroll bars, so they are read through Mono's embedding API
 * (exported by the mono executable): Control.FromHandle(hWnd) gives the text box, its TextBoxBase
 * field vscroll (hscroll for SB_HORZ) the scroll bar, and ScrollBar's Minimum, Maximum and Value
 * the answers. Built by src/Z2U.vbproj into libuser32.so; src/App.config maps user32.dll to it. */
#include <stdint.h>
#include <stddef.h>

typedef void MonoObject;
extern void *mono_image_loaded(const char *name);
extern void *mono_class_from_name(void *image, const char *name_space, const char *name);
extern void *mono_class_get_method_from_name(void *klass, const char *name, int param_count);
extern MonoObject *mono_runtime_invoke(void *method, void *obj, void **params, MonoObject **exc);
extern void *mono_object_get_class(MonoObject *obj);
extern void *mono_class_get_field_from_name(void *klass, const char *name);
extern void mono_field_get_value(MonoObject *obj, void *field, void *value);
extern void *mono_class_get_property_from_name(void *klass, const char *name);
extern MonoObject *mono_property_get_value(void *prop, void *obj, void **params, MonoObject **exc);
extern void *mono_object_unbox(MonoObject *obj);

/* The scroll bar of the text box behind hWnd, or NULL. */
static MonoObject *scroll_bar(intptr_t hWnd, int nBar)
{
    void *image = mono_image_loaded("System.Windows.Forms");
    if (!image) return NULL;
    void *control = mono_class_from_name(image, "System.Windows.Forms", "Control");
    void *from_handle = mono_class_get_method_from_name(control, "FromHandle", 1);
    void *args[1] = { &hWnd };
    MonoObject *exc = NULL;
    MonoObject *box = mono_runtime_invoke(from_handle, NULL, args, &exc);
    if (!box || exc) return NULL;
    void *field = mono_class_get_field_from_name(mono_object_get_class(box), nBar ? "vscroll" : "hscroll");
    if (!field) return NULL;
    MonoObject *bar = NULL;
    mono_field_get_value(box, field, &bar);
    return bar;
}

/* The unboxed value of the scroll bar's property, or NULL. */
static void *property_value(MonoObject *bar, const char *name)
{
    MonoObject *exc = NULL;
    void *prop = mono_class_get_property_from_name(mono_object_get_class(bar), name);
    MonoObject *value = prop ? mono_property_get_value(prop, bar, NULL, &exc) : NULL;
    return value && !exc ? mono_object_unbox(value) : NULL;
}

static int property(MonoObject *bar, const char *name)
{
    int32_t *value = property_value(bar, name);
    return value ? *value : 0;
}

int32_t GetScrollRange(intptr_t hWnd, int32_t nBar, int32_t *lpMinPos, int32_t *lpMaxPos)
{
    MonoObject *bar = scroll_bar(hWnd, nBar);
    if (!bar) return 0;
    /* As with user32, a scroll bar that is not shown has the range 0 to 0. */
    uint8_t *shown = property_value(bar, "Visible");
    *lpMinPos = shown && *shown ? property(bar, "Minimum") : 0;
    *lpMaxPos = shown && *shown ? property(bar, "Maximum") : 0;
    return 1;
}

int32_t GetScrollPos(int32_t hWnd, int32_t nBar)
{
    MonoObject *bar = scroll_bar(hWnd, nBar);
    return bar ? property(bar, "Value") : 0;
}
