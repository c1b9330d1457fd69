/*
 * Runtime mend for Process.Start on a URL or a folder under Mono 6.8, where ShellExecuteEx_internal
 * never runs the desktop's handler (xdg-open) it finds. Loaded as a Mono profiler
 * (MONO_ENV_OPTIONS=--profile=shellopen, with this folder on LD_LIBRARY_PATH): when System.dll loads,
 * it re-registers that internal call with one that calls Mono's own first and, only when that fails,
 * runs xdg-open (found on PATH) with the file or URL and waits for it.
 * Build: gcc -shared -fPIC -o libmono-profiler-shellopen.so shellopen.c $(pkg-config --cflags mono-2)
 */
#include <stdint.h>
#include <string.h>
#include <sys/wait.h>
#include <unistd.h>
#include <mono/metadata/assembly.h>
#include <mono/metadata/class.h>
#include <mono/metadata/loader.h>
#include <mono/metadata/object.h>
#include <mono/metadata/profiler.h>

/* The leading fields of the ProcInfo structure that Process hands to the internal call. */
typedef struct {
	void *process_handle;
	int32_t pid;
} ProcInfo;

/* Mono's own takes its object argument as a raw handle: the address of a slot holding the object. */
typedef MonoBoolean (*ShellExecuteFunc) (MonoObject **start_info, ProcInfo *proc_info);

static ShellExecuteFunc mono_shell_execute;

static MonoBoolean
shell_execute (MonoObject *start_info, ProcInfo *proc_info)
{
	MonoProperty *file_name;
	MonoString *target;
	char *target_utf8;
	pid_t pid;
	int status = 0;

	if (mono_shell_execute (&start_info, proc_info))
		return 1;

	file_name = mono_class_get_property_from_name (mono_object_get_class (start_info), "FileName");
	target = (MonoString *) mono_property_get_value (file_name, start_info, NULL, NULL);
	if (!target)
		return 0;
	target_utf8 = mono_string_to_utf8 (target);
	pid = fork ();
	if (pid == 0) {
		execlp ("xdg-open", "xdg-open", target_utf8, (char *) NULL);
		_exit (127);
	}
	mono_free (target_utf8);
	if (pid < 0 || waitpid (pid, &status, 0) != pid || !WIFEXITED (status) || WEXITSTATUS (status) != 0)
		return 0;
	proc_info->process_handle = NULL;
	proc_info->pid = pid;
	return 1;
}

static void
assembly_loaded (MonoProfiler *profiler, MonoAssembly *assembly)
{
	MonoImage *image = mono_assembly_get_image (assembly);
	MonoClass *process;
	MonoMethod *method;

	if (mono_shell_execute || strcmp (mono_image_get_name (image), "System") != 0)
		return;
	process = mono_class_from_name (image, "System.Diagnostics", "Process");
	method = process ? mono_class_get_method_from_name (process, "ShellExecuteEx_internal", 2) : NULL;
	if (!method)
		return;
	mono_shell_execute = (ShellExecuteFunc) mono_lookup_internal_call (method);
	mono_dangerous_add_raw_internal_call ("System.Diagnostics.Process::ShellExecuteEx_internal", shell_execute);
}

MONO_API void
mono_profiler_init_shellopen (const char *options)
{
	mono_profiler_set_assembly_loaded_callback (mono_profiler_create (NULL), assembly_loaded);
}
