#ifndef __DEFINEJOB_H__
#define __DEFINEJOB_H__

/* Jobs of the made-up example */
#define JOB_VAGRANT          0
#define JOB_MERCENARY        1
#define JOB_ACROBAT          2
#define JOB_KNIGHT           6

#endif
