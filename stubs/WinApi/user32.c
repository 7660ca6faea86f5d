/* Stand-in for the Windows DLL user32.dll: SendMessageA with LVM_FINDITEM, as FindItem (Main.Library.vb)
   sends it to a list view. Mono's list view has no window behind its handle, so the search asks the
   managed ListView itself through the Mono runtime that loaded this library:
   Control.FromHandle(hwnd).FindItemWithText(psz, False, 0, partial).Index, or -1. */
#include <stdint.h>
#include <string.h>

typedef struct { int flags; const char *psz; intptr_t lParam; int x, y; int vkDirection; } LVFINDINFO;

/* The few calls of Mono's embedding API used here (the runtime exports them). */
void *mono_domain_get(void);
void *mono_image_loaded(const char *name);
void *mono_class_from_name(void *image, const char *space, const char *name);
void *mono_class_get_method_from_name(void *klass, const char *name, int params);
void *mono_runtime_invoke(void *method, void *obj, void **params, void **exc);
void *mono_string_new(void *domain, const char *text);
void *mono_object_unbox(void *obj);

#define LVM_FINDITEM 4109
#define LVFI_PARTIAL 8

int SendMessageA(intptr_t hwnd, int msg, int wparam, LVFINDINFO *info)
{
    void *forms = mono_image_loaded("System.Windows.Forms"), *exc = NULL, *lv, *item;
    int start = 0, prefix, include = 0;
    void *args[4];
    if (msg != LVM_FINDITEM || !forms) return 0;
    args[0] = &hwnd;
    lv = mono_runtime_invoke(mono_class_get_method_from_name(mono_class_from_name(forms, "System.Windows.Forms", "Control"), "FromHandle", 1), NULL, args, &exc);
    if (!lv || exc) return -1;
    prefix = (info->flags & LVFI_PARTIAL) != 0;
    args[0] = mono_string_new(mono_domain_get(), info->psz ? info->psz : "");
    args[1] = &include;
    args[2] = &start;
    args[3] = &prefix;
    item = mono_runtime_invoke(mono_class_get_method_from_name(mono_class_from_name(forms, "System.Windows.Forms", "ListView"), "FindItemWithText", 4), lv, args, &exc);
    if (!item || exc) return -1;
    return *(int *)mono_object_unbox(mono_runtime_invoke(mono_class_get_method_from_name(mono_class_from_name(forms, "System.Windows.Forms", "ListViewItem"), "get_Index", 0), item, NULL, &exc));
}
