/*
 * Stand-in for user32.dll's PostMessageA, which Mono on Linux does not have.
 * Built as libuser32.so beside Pnp.exe. It posts the message into Mono's Windows Forms queue by
 * calling System.Windows.Forms.XplatUI.PostMessage through the Mono runtime's exported API, so
 * the window's WndProc receives it on the UI thread as on Windows. A call from a managed thread
 * names the application domain the windows live in; a native thread (the modem stand-in's) posts
 * into the domain last named, or the root domain before any. Only a thread the runtime does not
 * know yet (the modem stand-in's, on its first post) is attached. A managed caller is inside a
 * P/Invoke, so the calls into the runtime run in a GC-unsafe region, as the runtime's own do.
 */
#include <stdint.h>

extern void *mono_get_root_domain(void);
extern void *mono_domain_get(void);
extern void *mono_thread_attach(void *domain);
extern void *mono_image_loaded(const char *name);
extern void *mono_class_from_name(void *image, const char *name_space, const char *name);
extern void *mono_class_get_method_from_name(void *klass, const char *name, int param_count);
extern void *mono_runtime_invoke(void *method, void *obj, void **params, void **exc);
extern void *mono_object_unbox(void *obj);
extern void *mono_threads_enter_gc_unsafe_region(void **stackdata);
extern void mono_threads_exit_gc_unsafe_region(void *cookie, void **stackdata);

int PostMessageA(int hwnd, int msg, int wparam, int lparam)
{
    static void *method, *domain;
    intptr_t h = hwnd, w = wparam, l = lparam;
    int m = msg;
    void *args[4] = { &h, &m, &w, &l };
    void *exc = 0, *ret = 0, *cookie, *stackdata;
    int posted;

    if (mono_domain_get())
        domain = mono_domain_get();
    else
        mono_thread_attach(domain ? domain : mono_get_root_domain());
    cookie = mono_threads_enter_gc_unsafe_region(&stackdata);
    if (!method) {
        void *image = mono_image_loaded("System.Windows.Forms");
        void *klass = image ? mono_class_from_name(image, "System.Windows.Forms", "XplatUI") : 0;
        method = klass ? mono_class_get_method_from_name(klass, "PostMessage", 4) : 0;
    }
    if (method)
        ret = mono_runtime_invoke(method, 0, args, &exc);
    posted = (!exc && ret) ? *(uint8_t *)mono_object_unbox(ret) : 0;
    mono_threads_exit_gc_unsafe_region(cookie, &stackdata);
    return posted;
}
