-- Report data set (stand-in for the host's report definition): the fire-safety wardens of the
-- property as "area-floor-name" entries; the plug-in splits them.
select lieg.liegid, lieg.bsw as ident
from t_liegenschaft lieg
where lieg.liegid = @ids
