/*
 * Stand-in for Windows folders under Mono (preloaded with LD_PRELOAD; not part of the program).
 * The program names its files C:\VALVOTRO\<name>; under Mono each such path is one plain file
 * name in the working folder, so reading and writing work, but listing the folder
 * C:\VALVOTRO (the profile and archive lists) finds no such folder.
 * When the last part of the path given to opendir holds '\', this opens the parent folder
 * instead, and readdir/readdir_r return only its entries named "<that part>\<name>", with no
 * further '\', as "<name>". closedir forgets the view.
 * Build: gcc -shared -fPIC -o winfolders.so winfolders.c -ldl
 */
#define _GNU_SOURCE
#include <dirent.h>
#include <dlfcn.h>
#include <pthread.h>
#include <stdlib.h>
#include <string.h>

struct vue {
    DIR *dir;
    char *prefixe;          /* "<last part>\" */
    size_t longueur;
    struct dirent entree;   /* what readdir hands back */
    struct vue *suivante;
};

static struct vue *vues;
static pthread_mutex_t verrou = PTHREAD_MUTEX_INITIALIZER;

static struct vue *trouver(DIR *dir)
{
    struct vue *v;
    pthread_mutex_lock(&verrou);
    for (v = vues; v && v->dir != dir; v = v->suivante)
        ;
    pthread_mutex_unlock(&verrou);
    return v;
}

/* The part of name behind the view's prefix, or NULL when the entry is not in the view. */
static const char *dans_vue(const struct vue *v, const char *name)
{
    const char *reste;
    if (strncmp(name, v->prefixe, v->longueur) != 0)
        return NULL;
    reste = name + v->longueur;
    if (*reste == '\0' || strchr(reste, '\\'))
        return NULL;
    return reste;
}

DIR *opendir(const char *name)
{
    static DIR *(*vrai)(const char *);
    char *chemin, *dernier, *parent;
    size_t n;
    DIR *dir;
    struct vue *v;

    if (!vrai)
        vrai = (DIR *(*)(const char *))dlsym(RTLD_NEXT, "opendir");
    chemin = strdup(name);
    if (!chemin)
        return vrai(name);
    n = strlen(chemin);
    while (n > 1 && chemin[n - 1] == '/')
        chemin[--n] = '\0';
    dernier = strrchr(chemin, '/');
    dernier = dernier ? dernier + 1 : chemin;
    if (!strchr(dernier, '\\')) {
        free(chemin);
        return vrai(name);
    }
    if (dernier == chemin)
        parent = ".";
    else if (dernier == chemin + 1)
        parent = "/";
    else {
        dernier[-1] = '\0';
        parent = chemin;
    }
    dir = vrai(parent);
    v = dir ? calloc(1, sizeof *v) : NULL;
    if (v) {
        v->longueur = strlen(dernier) + 1;
        v->prefixe = malloc(v->longueur + 1);
        if (v->prefixe) {
            strcpy(v->prefixe, dernier);
            strcat(v->prefixe, "\\");
            v->dir = dir;
            pthread_mutex_lock(&verrou);
            v->suivante = vues;
            vues = v;
            pthread_mutex_unlock(&verrou);
        } else {
            free(v);
        }
    }
    free(chemin);
    return dir;
}

struct dirent *readdir(DIR *dir)
{
    static struct dirent *(*vrai)(DIR *);
    struct dirent *e;
    struct vue *v;
    const char *reste;

    if (!vrai)
        vrai = (struct dirent *(*)(DIR *))dlsym(RTLD_NEXT, "readdir");
    v = trouver(dir);
    while ((e = vrai(dir)) != NULL) {
        if (!v)
            return e;
        if ((reste = dans_vue(v, e->d_name)) != NULL) {
            v->entree = *e;
            strcpy(v->entree.d_name, reste);
            return &v->entree;
        }
    }
    return NULL;
}

int readdir_r(DIR *dir, struct dirent *entry, struct dirent **result)
{
    static int (*vrai)(DIR *, struct dirent *, struct dirent **);
    struct vue *v;
    const char *reste;
    int erreur;

    if (!vrai)
        vrai = (int (*)(DIR *, struct dirent *, struct dirent **))dlsym(RTLD_NEXT, "readdir_r");
    v = trouver(dir);
    for (;;) {
        erreur = vrai(dir, entry, result);
        if (erreur || !*result || !v)
            return erreur;
        if ((reste = dans_vue(v, entry->d_name)) != NULL) {
            memmove(entry->d_name, reste, strlen(reste) + 1);
            return 0;
        }
    }
}

int closedir(DIR *dir)
{
    static int (*vrai)(DIR *);
    struct vue **p, *v;

    if (!vrai)
        vrai = (int (*)(DIR *))dlsym(RTLD_NEXT, "closedir");
    pthread_mutex_lock(&verrou);
    for (p = &vues; *p && (*p)->dir != dir; p = &(*p)->suivante)
        ;
    v = *p;
    if (v)
        *p = v->suivante;
    pthread_mutex_unlock(&verrou);
    if (v) {
        free(v->prefixe);
        free(v);
    }
    return vrai(dir);
}
