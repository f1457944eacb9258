#ifndef __DEFINEWORLD_H__
#define __DEFINEWORLD_H__

#define WI_WORLD_NONE        0
#define WI_WORLD_MAINLAND    1
#define WI_WORLD_HARBOR      2
#define WI_WORLD_ISLAND      3

#endif
