#ifndef __DEFINEITEM_H__
#define __DEFINEITEM_H__

#define II_WEA_SWD_WOODEN             21
#define II_WEA_SWD_HERO               22
#define II_WEA_DAG_SHADOW             23
#define II_ARM_M_LEATHER_SUIT         31
#define II_ARM_M_LEATHER_BOOTS        32
#define II_ARM_F_SILK_GLOVES          33
#define II_SYS_SYS_BLINKWING_HARBOR   41
#define II_SYS_TICKET_ISLAND          42

#endif
