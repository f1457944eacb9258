#ifndef __DEFINEITEMKIND_H__
#define __DEFINEITEMKIND_H__

#define WEAPON_GENERAL       0 // a common grade
#define WEAPON_UNIQUE        1
#define WEAPON_ULTIMATE      2

#endif
