-- Report data set (stand-in for the host's report definition): the property's objects.
select obj.liegid, obj.objid, obj.bez, obj.strasse || ' ' || obj.hausnr as adresse, obj.nutz, obj.errichtungsjahr, obj.eigentuemer
from t_objekt obj
where obj.liegid = @ids and obj.eigentuemer <> 'AUFGELASSEN'
order by obj.objid
